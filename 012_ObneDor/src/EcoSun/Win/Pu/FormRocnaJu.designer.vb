Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRocnaJu
    Inherits FormRocna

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
        Me.BCheckEditClose = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditF2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKarty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BSimpleButton4 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BMemoEditImport = New ObneDor.Fw.Win.bMemoEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditPrepocet = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditF1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditGenerDavky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemF1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemF2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layUzatvaraciaDavka = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layPrepocet = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemClose = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditClose.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrepocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditGenerDavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemF1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUzatvaraciaDavka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrepocet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditClose)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditF2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKarty)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton4)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditImport)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrepocet)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditF1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGenerDavky)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4, Me.LayoutControlItem3})
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(676, 411, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(479, 302)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditClose
        '
        Me.BCheckEditClose.EditValue = True
        Me.BCheckEditClose.EnterIndex = 0
        Me.BCheckEditClose.EnterStop = False
        Me.BCheckEditClose.HodnotaAutomatickyPamatat = False
        Me.BCheckEditClose.Location = New System.Drawing.Point(24, 232)
        Me.BCheckEditClose.Name = "BCheckEditClose"
        Me.BCheckEditClose.Properties.Caption = "Po skončení zatvoriť toto okno"
        Me.BCheckEditClose.Size = New System.Drawing.Size(431, 20)
        Me.BCheckEditClose.StyleController = Me.BLayoutControl1
        Me.BCheckEditClose.TabIndex = 79
        '
        'BCheckEditF2
        '
        Me.BCheckEditF2.EditValue = True
        Me.BCheckEditF2.EnterIndex = 0
        Me.BCheckEditF2.EnterStop = False
        Me.BCheckEditF2.HodnotaAutomatickyPamatat = False
        Me.BCheckEditF2.Location = New System.Drawing.Point(24, 167)
        Me.BCheckEditF2.Name = "BCheckEditF2"
        Me.BCheckEditF2.Properties.Caption = "???"
        Me.BCheckEditF2.Size = New System.Drawing.Size(431, 20)
        Me.BCheckEditF2.StyleController = Me.BLayoutControl1
        Me.BCheckEditF2.TabIndex = 78
        '
        'BCheckEditKarty
        '
        Me.BCheckEditKarty.EditValue = True
        Me.BCheckEditKarty.EnterIndex = 0
        Me.BCheckEditKarty.EnterStop = False
        Me.BCheckEditKarty.HodnotaAutomatickyPamatat = False
        Me.BCheckEditKarty.Location = New System.Drawing.Point(24, 71)
        Me.BCheckEditKarty.Name = "BCheckEditKarty"
        Me.BCheckEditKarty.Properties.Caption = "pokladní, bánk a súvisiacich číselníkov"
        Me.BCheckEditKarty.Properties.ReadOnly = True
        Me.BCheckEditKarty.Size = New System.Drawing.Size(431, 20)
        Me.BCheckEditKarty.StyleController = Me.BLayoutControl1
        Me.BCheckEditKarty.TabIndex = 77
        '
        'BLabelControl1
        '
        Me.BLabelControl1.Appearance.FontSizeDelta = 1
        Me.BLabelControl1.Appearance.Options.UseFont = True
        Me.BLabelControl1.FontAutoSize = False
        Me.BLabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.Size = New System.Drawing.Size(8, 14)
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        Me.BLabelControl1.TabIndex = 76
        Me.BLabelControl1.Text = ".."
        '
        'BSimpleButton4
        '
        Me.BSimpleButton4.EnterIndex = 0
        Me.BSimpleButton4.EnterMoveNextControl = False
        Me.BSimpleButton4.EnterStop = False
        Me.BSimpleButton4.Location = New System.Drawing.Point(12, 257)
        Me.BSimpleButton4.Name = "BSimpleButton4"
        Me.BSimpleButton4.PaintDisabledAsEnabled = False
        Me.BSimpleButton4.Size = New System.Drawing.Size(593, 22)
        Me.BSimpleButton4.StyleController = Me.BLayoutControl1
        Me.BSimpleButton4.TabIndex = 66
        Me.BSimpleButton4.Text = "Ukaž txt Sql"
        '
        'BMemoEditImport
        '
        Me.BMemoEditImport.Location = New System.Drawing.Point(24, 71)
        Me.BMemoEditImport.Name = "BMemoEditImport"
        Me.BMemoEditImport.NoUpAndDown = False
        Me.BMemoEditImport.Properties.ReadOnly = True
        Me.BMemoEditImport.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.BMemoEditImport.Properties.WordWrap = False
        Me.BMemoEditImport.Size = New System.Drawing.Size(431, 181)
        Me.BMemoEditImport.StyleController = Me.BLayoutControl1
        Me.BMemoEditImport.TabIndex = 64
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.CausesValidation = False
        Me.BSimpleButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.BSimpleButton1.Location = New System.Drawing.Point(241, 268)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.Size = New System.Drawing.Size(226, 22)
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        Me.BSimpleButton1.TabIndex = 7
        Me.BSimpleButton1.Text = "Zrušiť"
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.ImageOptions.Image = My.Resources.Resources.apply_16x16
        Me.BSimpleButton2.Location = New System.Drawing.Point(12, 268)
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.Size = New System.Drawing.Size(225, 22)
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        Me.BSimpleButton2.TabIndex = 6
        Me.BSimpleButton2.Text = "Spustiť ročnú uzávierku"
        '
        'BCheckEditPrepocet
        '
        Me.BCheckEditPrepocet.EditValue = True
        Me.BCheckEditPrepocet.EnterIndex = 0
        Me.BCheckEditPrepocet.EnterStop = False
        Me.BCheckEditPrepocet.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPrepocet.Location = New System.Drawing.Point(24, 119)
        Me.BCheckEditPrepocet.Name = "BCheckEditPrepocet"
        Me.BCheckEditPrepocet.Properties.Caption = "Po dokončení vykonať prepočet hlavnej knihy"
        Me.BCheckEditPrepocet.Size = New System.Drawing.Size(431, 20)
        Me.BCheckEditPrepocet.StyleController = Me.BLayoutControl1
        Me.BCheckEditPrepocet.TabIndex = 77
        '
        'BCheckEditF1
        '
        Me.BCheckEditF1.EditValue = True
        Me.BCheckEditF1.EnterIndex = 0
        Me.BCheckEditF1.EnterStop = False
        Me.BCheckEditF1.HodnotaAutomatickyPamatat = False
        Me.BCheckEditF1.Location = New System.Drawing.Point(24, 143)
        Me.BCheckEditF1.Name = "BCheckEditF1"
        Me.BCheckEditF1.Properties.Caption = "???"
        Me.BCheckEditF1.Size = New System.Drawing.Size(431, 20)
        Me.BCheckEditF1.StyleController = Me.BLayoutControl1
        Me.BCheckEditF1.TabIndex = 77
        '
        'BCheckEditGenerDavky
        '
        Me.BCheckEditGenerDavky.EditValue = True
        Me.BCheckEditGenerDavky.EnterIndex = 0
        Me.BCheckEditGenerDavky.EnterStop = False
        Me.BCheckEditGenerDavky.HodnotaAutomatickyPamatat = False
        Me.BCheckEditGenerDavky.Location = New System.Drawing.Point(24, 95)
        Me.BCheckEditGenerDavky.Name = "BCheckEditGenerDavky"
        Me.BCheckEditGenerDavky.Properties.Caption = "Generovať uzatváraciu a otváraciu dávku"
        Me.BCheckEditGenerDavky.Size = New System.Drawing.Size(431, 20)
        Me.BCheckEditGenerDavky.StyleController = Me.BLayoutControl1
        Me.BCheckEditGenerDavky.TabIndex = 77
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 245)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(103, 26)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButton4
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 245)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(597, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.BLayoutControlItem3, Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(479, 302)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButton1
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(229, 256)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(230, 26)
        Me.LayoutControlItem4.Text = "LayoutControlItem3"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButton2
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 256)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(229, 26)
        Me.LayoutControlItem5.Text = "LayoutControlItem2"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLabelControl1
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 8)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(459, 24)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 24)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup2
        Me.BTabbedGroup1.Size = New System.Drawing.Size(459, 232)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup2, Me.BLayoutControlGroup1})
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItem1, Me.BLayoutControlItemF1, Me.BLayoutControlItemF2, Me.layUzatvaraciaDavka, Me.layPrepocet, Me.BLayoutControlItemClose, Me.SimpleSeparator1})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(435, 185)
        Me.BLayoutControlGroup2.Text = "Uzávierka"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(435, 40)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditKarty
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(435, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItemF1
        '
        Me.BLayoutControlItemF1.Control = Me.BCheckEditF1
        Me.BLayoutControlItemF1.CustomizationFormText = "BLayoutControlItem1"
        Me.BLayoutControlItemF1.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemF1.Name = "BLayoutControlItemF1"
        Me.BLayoutControlItemF1.Size = New System.Drawing.Size(435, 24)
        Me.BLayoutControlItemF1.Text = "BLayoutControlItem1"
        Me.BLayoutControlItemF1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemF1.TextVisible = False
        '
        'BLayoutControlItemF2
        '
        Me.BLayoutControlItemF2.Control = Me.BCheckEditF2
        Me.BLayoutControlItemF2.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemF2.Name = "BLayoutControlItemF2"
        Me.BLayoutControlItemF2.Size = New System.Drawing.Size(435, 24)
        Me.BLayoutControlItemF2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemF2.TextVisible = False
        '
        'layUzatvaraciaDavka
        '
        Me.layUzatvaraciaDavka.Control = Me.BCheckEditGenerDavky
        Me.layUzatvaraciaDavka.CustomizationFormText = "BLayoutControlItem1"
        Me.layUzatvaraciaDavka.Location = New System.Drawing.Point(0, 24)
        Me.layUzatvaraciaDavka.Name = "layUzatvaraciaDavka"
        Me.layUzatvaraciaDavka.Size = New System.Drawing.Size(435, 24)
        Me.layUzatvaraciaDavka.Text = "BLayoutControlItem1"
        Me.layUzatvaraciaDavka.TextSize = New System.Drawing.Size(0, 0)
        Me.layUzatvaraciaDavka.TextVisible = False
        '
        'layPrepocet
        '
        Me.layPrepocet.Control = Me.BCheckEditPrepocet
        Me.layPrepocet.CustomizationFormText = "BLayoutControlItem1"
        Me.layPrepocet.Location = New System.Drawing.Point(0, 48)
        Me.layPrepocet.Name = "layPrepocet"
        Me.layPrepocet.Size = New System.Drawing.Size(435, 24)
        Me.layPrepocet.Text = "BLayoutControlItem1"
        Me.layPrepocet.TextSize = New System.Drawing.Size(0, 0)
        Me.layPrepocet.TextVisible = False
        '
        'BLayoutControlItemClose
        '
        Me.BLayoutControlItemClose.Control = Me.BCheckEditClose
        Me.BLayoutControlItemClose.Location = New System.Drawing.Point(0, 161)
        Me.BLayoutControlItemClose.Name = "BLayoutControlItemClose"
        Me.BLayoutControlItemClose.Size = New System.Drawing.Size(435, 24)
        Me.BLayoutControlItemClose.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemClose.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 160)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(435, 1)
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(435, 185)
        Me.BLayoutControlGroup1.Text = "Detaily priebehu"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BMemoEditImport
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(435, 185)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'FormRocnaJu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.BSimpleButton1
        Me.ClientSize = New System.Drawing.Size(479, 302)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRocnaJu"
        Me.Text = "Uzávierkové funkcie JU"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditClose.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrepocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGenerDavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemF1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemF2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUzatvaraciaDavka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrepocet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BMemoEditImport As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BSimpleButton4 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTabbedGroup1 As ObneDor.Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKarty As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPrepocet As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layPrepocet As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditF1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemF1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditF2 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemF2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditGenerDavky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layUzatvaraciaDavka As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditClose As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemClose As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
End Class
End Namespace
