Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakExport
    Inherits TlacakEcoSun

    'UserControl overrides dispose to clean up the component list.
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
        Me.BCheckEditVsetciZamestnanci = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLCItemVsetciZamestnanci = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BLCItemOznamPP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BButtonEditCielovyPriecinok = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLCItemCielovyPriecinok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.CheckedComboBoxEditStredisko = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditExportELDP = New ObneDor.Fw.Win.bCheckEdit()
        Me.lciExportELDP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditExportPriemerPPU = New ObneDor.Fw.Win.bCheckEdit()
        Me.lciExportPriemer = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVsetciZamestnanci.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemVsetciZamestnanci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemOznamPP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditCielovyPriecinok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemCielovyPriecinok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboBoxEditStredisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportELDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciExportELDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditExportPriemerPPU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciExportPriemer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditExportPriemerPPU)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditExportELDP)
        Me.BLayoutControl1.Controls.Add(Me.CheckedComboBoxEditStredisko)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditCielovyPriecinok)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVsetciZamestnanci)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(648, 91, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLCItemVsetciZamestnanci, Me.BLCItemOznamPP, Me.BLCItemCielovyPriecinok, Me.BLayoutControlItem1, Me.lciExportELDP, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.lciExportPriemer, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BCheckEditVsetciZamestnanci
        '
        Me.BCheckEditVsetciZamestnanci.EnterIndex = 0
        Me.BCheckEditVsetciZamestnanci.EnterStop = False
        Me.BCheckEditVsetciZamestnanci.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVsetciZamestnanci.Location = New System.Drawing.Point(5, 5)
        Me.BCheckEditVsetciZamestnanci.Name = "BCheckEditVsetciZamestnanci"
        Me.BCheckEditVsetciZamestnanci.Properties.Caption = "Export všetkých zamestnancov (aj po skončení pracovného pomeru)"
        Me.BCheckEditVsetciZamestnanci.Size = New System.Drawing.Size(591, 19)
        Me.BCheckEditVsetciZamestnanci.StyleController = Me.BLayoutControl1
        Me.BCheckEditVsetciZamestnanci.TabIndex = 7
        '
        'BLCItemVsetciZamestnanci
        '
        Me.BLCItemVsetciZamestnanci.Control = Me.BCheckEditVsetciZamestnanci
        Me.BLCItemVsetciZamestnanci.Location = New System.Drawing.Point(0, 0)
        Me.BLCItemVsetciZamestnanci.Name = "BLCItemVsetciZamestnanci"
        Me.BLCItemVsetciZamestnanci.Size = New System.Drawing.Size(601, 29)
        Me.BLCItemVsetciZamestnanci.TextSize = New System.Drawing.Size(0, 0)
        Me.BLCItemVsetciZamestnanci.TextVisible = False
        '
        'BLabel1
        '
        Me.BLabel1.Location = New System.Drawing.Point(5, 140)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(591, 32)
        Me.BLabel1.TabIndex = 8
        Me.BLabel1.Text = "Export aktívnych pracovných pomerov v aktuálnom účtovnom období"
        '
        'BLCItemOznamPP
        '
        Me.BLCItemOznamPP.Control = Me.BLabel1
        Me.BLCItemOznamPP.Location = New System.Drawing.Point(0, 135)
        Me.BLCItemOznamPP.Name = "BLCItemOznamPP"
        Me.BLCItemOznamPP.Size = New System.Drawing.Size(601, 42)
        Me.BLCItemOznamPP.TextSize = New System.Drawing.Size(0, 0)
        Me.BLCItemOznamPP.TextVisible = False
        '
        'BButtonEditCielovyPriecinok
        '
        Me.BButtonEditCielovyPriecinok.EnterIndex = 0
        Me.BButtonEditCielovyPriecinok.EnterStop = False
        Me.BButtonEditCielovyPriecinok.HodnotaAutomatickyPamatat = False
        Me.BButtonEditCielovyPriecinok.Location = New System.Drawing.Point(118, 80)
        Me.BButtonEditCielovyPriecinok.Name = "BButtonEditCielovyPriecinok"
        Me.BButtonEditCielovyPriecinok.NoUpAndDown = True
        Me.BButtonEditCielovyPriecinok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditCielovyPriecinok.Size = New System.Drawing.Size(478, 20)
        Me.BButtonEditCielovyPriecinok.StyleController = Me.BLayoutControl1
        Me.BButtonEditCielovyPriecinok.TabIndex = 9
        '
        'BLCItemCielovyPriecinok
        '
        Me.BLCItemCielovyPriecinok.Control = Me.BButtonEditCielovyPriecinok
        Me.BLCItemCielovyPriecinok.Location = New System.Drawing.Point(0, 75)
        Me.BLCItemCielovyPriecinok.Name = "BLCItemCielovyPriecinok"
        Me.BLCItemCielovyPriecinok.Size = New System.Drawing.Size(601, 30)
        Me.BLCItemCielovyPriecinok.Text = "Cieľový priečinok"
        Me.BLCItemCielovyPriecinok.TextSize = New System.Drawing.Size(108, 13)
        '
        'CheckedComboBoxEditStredisko
        '
        Me.CheckedComboBoxEditStredisko.EnterMoveNextControl = True
        Me.CheckedComboBoxEditStredisko.HodnotaAutomatickyPamatat = False
        Me.CheckedComboBoxEditStredisko.Location = New System.Drawing.Point(118, 110)
        Me.CheckedComboBoxEditStredisko.Name = "CheckedComboBoxEditStredisko"
        Me.CheckedComboBoxEditStredisko.NoCriteriaAutoHodnota = False
        Me.CheckedComboBoxEditStredisko.NoUpAndDown = False
        Me.CheckedComboBoxEditStredisko.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.CheckedComboBoxEditStredisko.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CheckedComboBoxEditStredisko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CheckedComboBoxEditStredisko.Properties.IncrementalSearch = True
        Me.CheckedComboBoxEditStredisko.Size = New System.Drawing.Size(478, 20)
        Me.CheckedComboBoxEditStredisko.StyleController = Me.BLayoutControl1
        Me.CheckedComboBoxEditStredisko.TabIndex = 10
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.CheckedComboBoxEditStredisko
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 105)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItem1.Text = "Hospodárske stredisko"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(108, 13)
        '
        'BCheckEditExportELDP
        '
        Me.BCheckEditExportELDP.EnterIndex = 0
        Me.BCheckEditExportELDP.EnterStop = False
        Me.BCheckEditExportELDP.HodnotaAutomatickyPamatat = False
        Me.BCheckEditExportELDP.Location = New System.Drawing.Point(5, 31)
        Me.BCheckEditExportELDP.Name = "BCheckEditExportELDP"
        Me.BCheckEditExportELDP.Properties.Caption = "Export ELDP "
        Me.BCheckEditExportELDP.Size = New System.Drawing.Size(146, 19)
        Me.BCheckEditExportELDP.StyleController = Me.BLayoutControl1
        Me.BCheckEditExportELDP.TabIndex = 11
        '
        'lciExportELDP
        '
        Me.lciExportELDP.Control = Me.BCheckEditExportELDP
        Me.lciExportELDP.Location = New System.Drawing.Point(0, 29)
        Me.lciExportELDP.Name = "lciExportELDP"
        Me.lciExportELDP.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciExportELDP.Size = New System.Drawing.Size(156, 23)
        Me.lciExportELDP.TextSize = New System.Drawing.Size(0, 0)
        Me.lciExportELDP.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 177)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 206)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(156, 29)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(445, 23)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditExportPriemerPPU
        '
        Me.BCheckEditExportPriemerPPU.EnterIndex = 0
        Me.BCheckEditExportPriemerPPU.EnterStop = False
        Me.BCheckEditExportPriemerPPU.HodnotaAutomatickyPamatat = False
        Me.BCheckEditExportPriemerPPU.Location = New System.Drawing.Point(5, 54)
        Me.BCheckEditExportPriemerPPU.Name = "BCheckEditExportPriemerPPU"
        Me.BCheckEditExportPriemerPPU.Properties.Caption = "Export priemerov pre PPÚ"
        Me.BCheckEditExportPriemerPPU.Size = New System.Drawing.Size(146, 19)
        Me.BCheckEditExportPriemerPPU.StyleController = Me.BLayoutControl1
        Me.BCheckEditExportPriemerPPU.TabIndex = 12
        '
        'lciExportPriemer
        '
        Me.lciExportPriemer.Control = Me.BCheckEditExportPriemerPPU
        Me.lciExportPriemer.Location = New System.Drawing.Point(0, 52)
        Me.lciExportPriemer.Name = "lciExportPriemer"
        Me.lciExportPriemer.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciExportPriemer.Size = New System.Drawing.Size(156, 23)
        Me.lciExportPriemer.Text = "Export priemerov pre PPÚ"
        Me.lciExportPriemer.TextSize = New System.Drawing.Size(0, 0)
        Me.lciExportPriemer.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(156, 52)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(445, 23)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacakExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "TlacakExport"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVsetciZamestnanci.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemVsetciZamestnanci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemOznamPP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditCielovyPriecinok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemCielovyPriecinok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEditStredisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportELDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciExportELDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportPriemerPPU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciExportPriemer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BCheckEditVsetciZamestnanci As Fw.Win.bCheckEdit
    Friend WithEvents BLCItemVsetciZamestnanci As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel1 As Fw.Win.bLabel
    Friend WithEvents BLCItemOznamPP As Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditCielovyPriecinok As Fw.Win.bButtonEdit
    Friend WithEvents BLCItemCielovyPriecinok As Fw.Win.bLayoutControlItem
    Friend WithEvents CheckedComboBoxEditStredisko As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditExportELDP As Fw.Win.bCheckEdit
    Friend WithEvents lciExportELDP As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditExportPriemerPPU As Fw.Win.bCheckEdit
    Friend WithEvents lciExportPriemer As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
