<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelObdobiaPreDennik
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditDo = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditOd = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditObdobie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BTextEditAktualneObdobie = New ObneDor.Fw.Win.bTextEdit()
        Me.BRadioGroupObdobie = New ObneDor.Fw.Win.bRadioGroup()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemTextBox = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemLookup = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlObdobieOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlObdobieDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAktualneObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlObdobieOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlObdobieDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditOd)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAktualneObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupObdobie)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(612, 196, 650, 400)
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroupMain
        Me.BLayoutControl1.Size = New System.Drawing.Size(439, 161)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpEditDo
        '
        Me.BLookUpEditDo.DajLenPrezeranie = False
        Me.BLookUpEditDo.EditValueObject = Nothing
        Me.BLookUpEditDo.EnterIndex = 0
        Me.BLookUpEditDo.EnterStop = False
        Me.BLookUpEditDo.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditDo.Location = New System.Drawing.Point(321, 94)
        Me.BLookUpEditDo.Name = "BLookUpEditDo"
        Me.BLookUpEditDo.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDo.NoUpAndDown = True
        Me.BLookUpEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BLookUpEditDo.Size = New System.Drawing.Size(103, 20)
        Me.BLookUpEditDo.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDo.TabIndex = 8
        Me.BLookUpEditDo.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditOd
        '
        Me.BLookUpEditOd.DajLenPrezeranie = False
        Me.BLookUpEditOd.EditValueObject = Nothing
        Me.BLookUpEditOd.EnterIndex = 0
        Me.BLookUpEditOd.EnterStop = False
        Me.BLookUpEditOd.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditOd.Location = New System.Drawing.Point(156, 94)
        Me.BLookUpEditOd.Name = "BLookUpEditOd"
        Me.BLookUpEditOd.NoCriteriaAutoHodnota = False
        Me.BLookUpEditOd.NoUpAndDown = True
        Me.BLookUpEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BLookUpEditOd.Size = New System.Drawing.Size(100, 20)
        Me.BLookUpEditOd.StyleController = Me.BLayoutControl1
        Me.BLookUpEditOd.TabIndex = 7
        Me.BLookUpEditOd.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditObdobie
        '
        Me.BLookUpEditObdobie.DajLenPrezeranie = False
        Me.BLookUpEditObdobie.EditValueObject = Nothing
        Me.BLookUpEditObdobie.EnterIndex = 0
        Me.BLookUpEditObdobie.EnterStop = False
        Me.BLookUpEditObdobie.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditObdobie.Location = New System.Drawing.Point(111, 64)
        Me.BLookUpEditObdobie.Name = "BLookUpEditObdobie"
        Me.BLookUpEditObdobie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObdobie.NoUpAndDown = True
        Me.BLookUpEditObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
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
        Me.BTextEditAktualneObdobie.Location = New System.Drawing.Point(111, 34)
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
        Me.BTextEditAktualneObdobie.Size = New System.Drawing.Size(50, 20)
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
        Me.BRadioGroupObdobie.Properties.Columns = 1
        Me.BRadioGroupObdobie.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Aktuálne"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Vybrané"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Od - do"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Všetky")})
        Me.BRadioGroupObdobie.Size = New System.Drawing.Size(96, 133)
        Me.BRadioGroupObdobie.StyleController = Me.BLayoutControl1
        Me.BRadioGroupObdobie.TabIndex = 4
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem8, Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.LayoutControlItemTextBox, Me.LayoutControlItemLookup, Me.EmptySpaceItem4, Me.EmptySpaceItem7, Me.EmptySpaceItem1, Me.BLayoutControlObdobieOd, Me.BLayoutControlObdobieDo, Me.EmptySpaceItem3})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(439, 161)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(429, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 161)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BRadioGroupObdobie
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(106, 161)
        Me.LayoutControlItem1.Text = "Obdobie"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(40, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(106, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(323, 29)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemTextBox
        '
        Me.LayoutControlItemTextBox.Control = Me.BTextEditAktualneObdobie
        Me.LayoutControlItemTextBox.Location = New System.Drawing.Point(106, 29)
        Me.LayoutControlItemTextBox.Name = "LayoutControlItemTextBox"
        Me.LayoutControlItemTextBox.Size = New System.Drawing.Size(60, 30)
        Me.LayoutControlItemTextBox.Text = "Lasdasd"
        Me.LayoutControlItemTextBox.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemTextBox.TextVisible = False
        '
        'LayoutControlItemLookup
        '
        Me.LayoutControlItemLookup.Control = Me.BLookUpEditObdobie
        Me.LayoutControlItemLookup.Location = New System.Drawing.Point(106, 59)
        Me.LayoutControlItemLookup.Name = "LayoutControlItemLookup"
        Me.LayoutControlItemLookup.Size = New System.Drawing.Size(70, 30)
        Me.LayoutControlItemLookup.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemLookup.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(261, 89)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 30)
        Me.EmptySpaceItem4.Text = "-"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(176, 29)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(253, 60)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(106, 119)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(323, 42)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlObdobieOd
        '
        Me.BLayoutControlObdobieOd.Control = Me.BLookUpEditOd
        Me.BLayoutControlObdobieOd.Location = New System.Drawing.Point(106, 89)
        Me.BLayoutControlObdobieOd.Name = "BLayoutControlObdobieOd"
        Me.BLayoutControlObdobieOd.Size = New System.Drawing.Size(155, 30)
        Me.BLayoutControlObdobieOd.Text = "Od"
        Me.BLayoutControlObdobieOd.TextSize = New System.Drawing.Size(40, 13)
        '
        'BLayoutControlObdobieDo
        '
        Me.BLayoutControlObdobieDo.Control = Me.BLookUpEditDo
        Me.BLayoutControlObdobieDo.Location = New System.Drawing.Point(271, 89)
        Me.BLayoutControlObdobieDo.Name = "BLayoutControlObdobieDo"
        Me.BLayoutControlObdobieDo.Size = New System.Drawing.Size(158, 30)
        Me.BLayoutControlObdobieDo.Text = "Do"
        Me.BLayoutControlObdobieDo.TextSize = New System.Drawing.Size(40, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(166, 29)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'uPanelObdobiaPreDennik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.MinimumSize = New System.Drawing.Size(439, 155)
        Me.Name = "uPanelObdobiaPreDennik"
        Me.Size = New System.Drawing.Size(439, 161)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAktualneObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlObdobieOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlObdobieDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As Fw.Win.bLayoutControlGroup
    Public WithEvents BRadioGroupObdobie As Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditAktualneObdobie As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemTextBox As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditObdobie As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemLookup As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditDo As Fw.Win.bLookUpEdit
    Public WithEvents BLookUpEditOd As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlObdobieOd As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlObdobieDo As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
