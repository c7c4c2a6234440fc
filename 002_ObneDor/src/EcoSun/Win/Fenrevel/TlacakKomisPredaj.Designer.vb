Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakKomisPredaj
    Inherits TlacakEcoSun

    'Uvolňuje prostriedky po použití.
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

    'Požaduje návrhár formulárov Windows
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: nasledujúca procedúra je vyžadovaná Návrhárom formulárov Windows
    'Môže sa upraviť pomocou Návrhára formulárov Windows.
    'Neupravujte ju pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.XpCollectionSun1 = New ObneDor.Fw.Data.XPCollectionSun()
        Me.BCheckedComboBoxEditDodavatel = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BTextEditXlsDirectory = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BSimpleButtonXlsDir = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SeparatorControl2 = New DevExpress.XtraEditors.SeparatorControl()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.UPanelVyberObdobia1 = New ObneDor.EcoSun.Win.uPanelVyberObdobia()
        Me.LayoutControlItemPanel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditInternyPohyb = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxSklady = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlSklady = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditDodavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditXlsDirectory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditInternyPohyb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxSklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlSklady, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditInternyPohyb)
        Me.BLayoutControl1.Controls.Add(Me.UPanelVyberObdobia1)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl1)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl2)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonXlsDir)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditXlsDirectory)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditDodavatel)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxSklady)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(647, 104, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Size = New System.Drawing.Size(601, 446)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.EmptySpaceItem5, Me.EmptySpaceItem7, Me.EmptySpaceItem10, Me.EmptySpaceItem8, Me.LayoutControlItem4, Me.EmptySpaceItem13, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem3, Me.EmptySpaceItem3, Me.LayoutControlItemPanel, Me.LayoutControlItem2, Me.BLayoutControlSklady})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(601, 446)
        '
        'XpCollectionSun1
        '
        Me.XpCollectionSun1.FilterCriteria = Nothing
        Me.XpCollectionSun1.FixCriteria = Nothing
        Me.XpCollectionSun1.iCriteria = Nothing
        Me.XpCollectionSun1.iPrehladFixCriteria = Nothing
        Me.XpCollectionSun1.iTypZobrazenejAgendy = ""
        Me.XpCollectionSun1.NazovKolekcie = ""
        Me.XpCollectionSun1.NoSecurity = False
        Me.XpCollectionSun1.OldFilter = Nothing
        Me.XpCollectionSun1.PrehladFixCriteria = Nothing
        Me.XpCollectionSun1.Recyklovane = Nothing
        Me.XpCollectionSun1.SecurityOn = False
        '
        'BCheckedComboBoxEditDodavatel
        '
        Me.BCheckedComboBoxEditDodavatel.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditDodavatel.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditDodavatel.Location = New System.Drawing.Point(129, 12)
        Me.BCheckedComboBoxEditDodavatel.Name = "BCheckedComboBoxEditDodavatel"
        Me.BCheckedComboBoxEditDodavatel.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditDodavatel.NoUpAndDown = False
        Me.BCheckedComboBoxEditDodavatel.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditDodavatel.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditDodavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditDodavatel.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditDodavatel.Size = New System.Drawing.Size(253, 20)
        Me.BCheckedComboBoxEditDodavatel.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditDodavatel.TabIndex = 4
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckedComboBoxEditDodavatel
        Me.LayoutControlItem1.Location = New System.Drawing.Point(10, 10)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(374, 24)
        Me.LayoutControlItem1.Text = "Dodávateľ"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(112, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(384, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(217, 48)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(490, 82)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(111, 169)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 446)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(10, 0)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(591, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(10, 343)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(591, 103)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BTextEditXlsDirectory
        '
        Me.BTextEditXlsDirectory.EnterIndex = 0
        Me.BTextEditXlsDirectory.EnterStop = False
        Me.BTextEditXlsDirectory.HodnotaAutomatickyPamatat = True
        Me.BTextEditXlsDirectory.Location = New System.Drawing.Point(129, 319)
        Me.BTextEditXlsDirectory.Name = "BTextEditXlsDirectory"
        Me.BTextEditXlsDirectory.NoUpAndDown = True
        Me.BTextEditXlsDirectory.ReadOnlyKeepNormalColors = True
        Me.BTextEditXlsDirectory.Size = New System.Drawing.Size(354, 20)
        Me.BTextEditXlsDirectory.StyleController = Me.BLayoutControl1
        Me.BTextEditXlsDirectory.TabIndex = 11
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditXlsDirectory
        Me.LayoutControlItem4.Location = New System.Drawing.Point(10, 317)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(475, 26)
        Me.LayoutControlItem4.Text = "Adresár pre export XLS"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(112, 13)
        Me.LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(523, 317)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(78, 26)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'BSimpleButtonXlsDir
        '
        Me.BSimpleButtonXlsDir.EnterIndex = 0
        Me.BSimpleButtonXlsDir.EnterMoveNextControl = False
        Me.BSimpleButtonXlsDir.EnterStop = False
        Me.BSimpleButtonXlsDir.Location = New System.Drawing.Point(487, 319)
        Me.BSimpleButtonXlsDir.Name = "BSimpleButtonXlsDir"
        Me.BSimpleButtonXlsDir.PaintDisabledAsEnabled = False
        Me.BSimpleButtonXlsDir.Size = New System.Drawing.Size(34, 22)
        Me.BSimpleButtonXlsDir.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonXlsDir.TabIndex = 12
        Me.BSimpleButtonXlsDir.Text = "..."
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButtonXlsDir
        Me.LayoutControlItem5.Location = New System.Drawing.Point(485, 317)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(38, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        Me.LayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'SeparatorControl2
        '
        Me.SeparatorControl2.Location = New System.Drawing.Point(12, 60)
        Me.SeparatorControl2.Name = "SeparatorControl2"
        Me.SeparatorControl2.Size = New System.Drawing.Size(587, 20)
        Me.SeparatorControl2.TabIndex = 13
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.SeparatorControl2
        Me.LayoutControlItem6.Location = New System.Drawing.Point(10, 58)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(591, 24)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Location = New System.Drawing.Point(12, 253)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Size = New System.Drawing.Size(587, 20)
        Me.SeparatorControl1.TabIndex = 14
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.SeparatorControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(10, 251)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(591, 24)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(10, 305)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(591, 12)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'UPanelVyberObdobia1
        '
        Me.UPanelVyberObdobia1.Location = New System.Drawing.Point(15, 87)
        Me.UPanelVyberObdobia1.MinimumSize = New System.Drawing.Size(439, 155)
        Me.UPanelVyberObdobia1.Name = "UPanelVyberObdobia1"
        Me.UPanelVyberObdobia1.Size = New System.Drawing.Size(470, 159)
        Me.UPanelVyberObdobia1.TabIndex = 16
        '
        'LayoutControlItemPanel
        '
        Me.LayoutControlItemPanel.Control = Me.UPanelVyberObdobia1
        Me.LayoutControlItemPanel.Location = New System.Drawing.Point(10, 82)
        Me.LayoutControlItemPanel.MinSize = New System.Drawing.Size(449, 165)
        Me.LayoutControlItemPanel.Name = "LayoutControlItemPanel"
        Me.LayoutControlItemPanel.Size = New System.Drawing.Size(480, 169)
        Me.LayoutControlItemPanel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemPanel.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemPanel.TextVisible = False
        '
        'BCheckEditInternyPohyb
        '
        Me.BCheckEditInternyPohyb.EnterIndex = 0
        Me.BCheckEditInternyPohyb.EnterStop = False
        Me.BCheckEditInternyPohyb.HodnotaAutomatickyPamatat = False
        Me.BCheckEditInternyPohyb.Location = New System.Drawing.Point(15, 280)
        Me.BCheckEditInternyPohyb.Name = "BCheckEditInternyPohyb"
        Me.BCheckEditInternyPohyb.Properties.Caption = "Zahrnúť interné pohyby"
        Me.BCheckEditInternyPohyb.Size = New System.Drawing.Size(581, 20)
        Me.BCheckEditInternyPohyb.StyleController = Me.BLayoutControl1
        Me.BCheckEditInternyPohyb.TabIndex = 17
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCheckEditInternyPohyb
        Me.LayoutControlItem2.Location = New System.Drawing.Point(10, 275)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(591, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'BCheckedComboBoxSklady
        '
        Me.BCheckedComboBoxSklady.EnterMoveNextControl = True
        Me.BCheckedComboBoxSklady.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxSklady.Location = New System.Drawing.Point(129, 36)
        Me.BCheckedComboBoxSklady.Name = "BCheckedComboBoxSklady"
        Me.BCheckedComboBoxSklady.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxSklady.NoUpAndDown = False
        Me.BCheckedComboBoxSklady.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxSklady.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxSklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxSklady.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxSklady.Properties.NullValuePrompt = "Všetky sklady"
        Me.BCheckedComboBoxSklady.Size = New System.Drawing.Size(253, 20)
        Me.BCheckedComboBoxSklady.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxSklady.TabIndex = 7
        '
        'BLayoutControlSklady
        '
        Me.BLayoutControlSklady.Control = Me.BCheckedComboBoxSklady
        Me.BLayoutControlSklady.CustomizationFormText = "Sklady"
        Me.BLayoutControlSklady.Location = New System.Drawing.Point(10, 34)
        Me.BLayoutControlSklady.Name = "BLayoutControlSklady"
        Me.BLayoutControlSklady.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlSklady.Size = New System.Drawing.Size(374, 24)
        Me.BLayoutControlSklady.Text = "Sklady"
        Me.BLayoutControlSklady.TextSize = New System.Drawing.Size(112, 13)
        '
        'TlacakKomisPredaj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakKomisPredaj"
        Me.Size = New System.Drawing.Size(601, 446)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditDodavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditXlsDirectory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditInternyPohyb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxSklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlSklady, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XpCollectionSun1 As ObneDor.Fw.Data.XPCollectionSun
    Friend WithEvents BCheckedComboBoxEditDodavatel As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonXlsDir As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BTextEditXlsDirectory As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem13 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents SeparatorControl2 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents UPanelVyberObdobia1 As ObneDor.EcoSun.Win.uPanelVyberObdobia
    Friend WithEvents LayoutControlItemPanel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem14 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditInternyPohyb As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxSklady As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlSklady As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
