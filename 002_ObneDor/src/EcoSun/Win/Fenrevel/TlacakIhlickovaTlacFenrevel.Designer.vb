Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakIhlickovaTlacFenrevel
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakIhlickovaTlacFenrevel))
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BRadioGroupVyberZGridu = New ObneDor.Fw.Win.bRadioGroupVyberZGridu()
        Me.BLayoutControlItemVyberZGridu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BComboBoxEditTlaciaren = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.layTlaciaren = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckEditMedzeryNamiestoFF = New ObneDor.Fw.Win.bCheckEdit()
        Me.layMedzeryNamiestoFF = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditZrusitX = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupVyberZGridu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyberZGridu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTlaciaren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMedzeryNamiestoFF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMedzeryNamiestoFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZrusitX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZrusitX)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMedzeryNamiestoFF)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditTlaciaren)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupVyberZGridu)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItemVyberZGridu, Me.layTlaciaren, Me.BEmptySpaceItem1, Me.layMedzeryNamiestoFF, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(601, 543)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 119)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 424)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BRadioGroupVyberZGridu
        '
        Me.BRadioGroupVyberZGridu.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BRadioGroupVyberZGridu, "BRadioGroupVyberZGridu")
        Me.BRadioGroupVyberZGridu.Name = "BRadioGroupVyberZGridu"
        Me.BRadioGroupVyberZGridu.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVyberZGridu.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVyberZGridu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVyberZGridu.Properties.Columns = 2
        Me.BRadioGroupVyberZGridu.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemVyberZGridu
        '
        Me.BLayoutControlItemVyberZGridu.Control = Me.BRadioGroupVyberZGridu
        Me.BLayoutControlItemVyberZGridu.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemVyberZGridu.Name = "BLayoutControlItemVyberZGridu"
        Me.BLayoutControlItemVyberZGridu.Size = New System.Drawing.Size(601, 29)
        Me.BLayoutControlItemVyberZGridu.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVyberZGridu.TextVisible = False
        '
        'BComboBoxEditTlaciaren
        '
        Me.BComboBoxEditTlaciaren.EnterIndex = 0
        Me.BComboBoxEditTlaciaren.EnterStop = False
        Me.BComboBoxEditTlaciaren.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BComboBoxEditTlaciaren, "BComboBoxEditTlaciaren")
        Me.BComboBoxEditTlaciaren.Name = "BComboBoxEditTlaciaren"
        Me.BComboBoxEditTlaciaren.NoUpAndDown = False
        Me.BComboBoxEditTlaciaren.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditTlaciaren.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditTlaciaren.StyleController = Me.BLayoutControl1
        '
        'layTlaciaren
        '
        Me.layTlaciaren.Control = Me.BComboBoxEditTlaciaren
        Me.layTlaciaren.Location = New System.Drawing.Point(0, 29)
        Me.layTlaciaren.Name = "layTlaciaren"
        Me.layTlaciaren.Size = New System.Drawing.Size(300, 30)
        resources.ApplyResources(Me.layTlaciaren, "layTlaciaren")
        Me.layTlaciaren.TextSize = New System.Drawing.Size(43, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(300, 29)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(301, 90)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditMedzeryNamiestoFF
        '
        Me.BCheckEditMedzeryNamiestoFF.EnterIndex = 0
        Me.BCheckEditMedzeryNamiestoFF.EnterStop = False
        Me.BCheckEditMedzeryNamiestoFF.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditMedzeryNamiestoFF, "BCheckEditMedzeryNamiestoFF")
        Me.BCheckEditMedzeryNamiestoFF.Name = "BCheckEditMedzeryNamiestoFF"
        Me.BCheckEditMedzeryNamiestoFF.Properties.Caption = resources.GetString("BCheckEditMedzeryNamiestoFF.Properties.Caption")
        Me.BCheckEditMedzeryNamiestoFF.StyleController = Me.BLayoutControl1
        '
        'layMedzeryNamiestoFF
        '
        Me.layMedzeryNamiestoFF.Control = Me.BCheckEditMedzeryNamiestoFF
        Me.layMedzeryNamiestoFF.Location = New System.Drawing.Point(0, 59)
        Me.layMedzeryNamiestoFF.Name = "layMedzeryNamiestoFF"
        Me.layMedzeryNamiestoFF.Size = New System.Drawing.Size(300, 30)
        resources.ApplyResources(Me.layMedzeryNamiestoFF, "layMedzeryNamiestoFF")
        Me.layMedzeryNamiestoFF.TextSize = New System.Drawing.Size(0, 0)
        Me.layMedzeryNamiestoFF.TextVisible = False
        '
        'BCheckEditZrusitX
        '
        Me.BCheckEditZrusitX.EnterIndex = 0
        Me.BCheckEditZrusitX.EnterStop = False
        Me.BCheckEditZrusitX.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditZrusitX, "BCheckEditZrusitX")
        Me.BCheckEditZrusitX.Name = "BCheckEditZrusitX"
        Me.BCheckEditZrusitX.Properties.Caption = resources.GetString("BCheckEditZrusitX.Properties.Caption")
        Me.BCheckEditZrusitX.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditZrusitX
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(300, 30)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'TlacakIhlickovaTlacFenrevel
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "TlacakIhlickovaTlacFenrevel"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupVyberZGridu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyberZGridu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTlaciaren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMedzeryNamiestoFF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMedzeryNamiestoFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZrusitX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BRadioGroupVyberZGridu As Fw.Win.bRadioGroupVyberZGridu
    Friend WithEvents BLayoutControlItemVyberZGridu As Fw.Win.bLayoutControlItem
    Friend WithEvents BComboBoxEditTlaciaren As Fw.Win.bComboBoxEdit
    Friend WithEvents layTlaciaren As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditMedzeryNamiestoFF As Fw.Win.bCheckEdit
    Friend WithEvents layMedzeryNamiestoFF As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZrusitX As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
