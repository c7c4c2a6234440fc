<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parCrmPripad
    Inherits _parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parCrmPripad))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckNeulozitAkNedokoncUlohy = New ObneDor.Fw.Win.bCheckEdit()
        Me.cmdVyberAdresarScanov = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditKorenovyAdresarCP = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditUctovat = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.chkUlohaNova = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkUlohaDokoncena = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layKorenovyAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckNeulozitAkNedokoncUlohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKorenovyAdresarCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditUctovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUlohaNova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUlohaDokoncena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKorenovyAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckNeulozitAkNedokoncUlohy)
        Me.BLayoutControl1.Controls.Add(Me.cmdVyberAdresarScanov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKorenovyAdresarCP)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditUctovat)
        Me.BLayoutControl1.Controls.Add(Me.chkUlohaNova)
        Me.BLayoutControl1.Controls.Add(Me.chkUlohaDokoncena)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(860, 165, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckNeulozitAkNedokoncUlohy
        '
        Me.BCheckNeulozitAkNedokoncUlohy.EnterIndex = 0
        Me.BCheckNeulozitAkNedokoncUlohy.EnterMoveNextControl = True
        Me.BCheckNeulozitAkNedokoncUlohy.EnterStop = False
        Me.BCheckNeulozitAkNedokoncUlohy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckNeulozitAkNedokoncUlohy, "BCheckNeulozitAkNedokoncUlohy")
        Me.BCheckNeulozitAkNedokoncUlohy.Name = "BCheckNeulozitAkNedokoncUlohy"
        Me.BCheckNeulozitAkNedokoncUlohy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckNeulozitAkNedokoncUlohy.Properties.Caption = resources.GetString("BCheckNeulozitAkNedokoncUlohy.Properties.Caption")
        Me.BCheckNeulozitAkNedokoncUlohy.StyleController = Me.BLayoutControl1
        '
        'cmdVyberAdresarScanov
        '
        Me.cmdVyberAdresarScanov.EnterIndex = 0
        Me.cmdVyberAdresarScanov.EnterMoveNextControl = False
        Me.cmdVyberAdresarScanov.EnterStop = False
        resources.ApplyResources(Me.cmdVyberAdresarScanov, "cmdVyberAdresarScanov")
        Me.cmdVyberAdresarScanov.Name = "cmdVyberAdresarScanov"
        Me.cmdVyberAdresarScanov.PaintDisabledAsEnabled = False
        Me.cmdVyberAdresarScanov.StyleController = Me.BLayoutControl1
        '
        'BTextEditKorenovyAdresarCP
        '
        Me.BTextEditKorenovyAdresarCP.EnterIndex = 0
        Me.BTextEditKorenovyAdresarCP.EnterStop = False
        Me.BTextEditKorenovyAdresarCP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKorenovyAdresarCP, "BTextEditKorenovyAdresarCP")
        Me.BTextEditKorenovyAdresarCP.Name = "BTextEditKorenovyAdresarCP"
        Me.BTextEditKorenovyAdresarCP.NoUpAndDown = True
        Me.BTextEditKorenovyAdresarCP.ReadOnlyKeepNormalColors = True
        Me.BTextEditKorenovyAdresarCP.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditUctovat
        '
        Me.BImageComboBoxEditUctovat.EnterIndex = 0
        Me.BImageComboBoxEditUctovat.EnterStop = False
        Me.BImageComboBoxEditUctovat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditUctovat, "BImageComboBoxEditUctovat")
        Me.BImageComboBoxEditUctovat.Name = "BImageComboBoxEditUctovat"
        Me.BImageComboBoxEditUctovat.NoUpAndDown = True
        Me.BImageComboBoxEditUctovat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditUctovat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditUctovat.StyleController = Me.BLayoutControl1
        '
        'chkUlohaNova
        '
        Me.chkUlohaNova.EnterIndex = 0
        Me.chkUlohaNova.EnterMoveNextControl = True
        Me.chkUlohaNova.EnterStop = False
        Me.chkUlohaNova.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkUlohaNova, "chkUlohaNova")
        Me.chkUlohaNova.Name = "chkUlohaNova"
        Me.chkUlohaNova.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkUlohaNova.Properties.Caption = resources.GetString("chkUlohaNova.Properties.Caption")
        Me.chkUlohaNova.StyleController = Me.BLayoutControl1
        '
        'chkUlohaDokoncena
        '
        Me.chkUlohaDokoncena.EnterIndex = 0
        Me.chkUlohaDokoncena.EnterMoveNextControl = True
        Me.chkUlohaDokoncena.EnterStop = False
        Me.chkUlohaDokoncena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkUlohaDokoncena, "chkUlohaDokoncena")
        Me.chkUlohaDokoncena.Name = "chkUlohaDokoncena"
        Me.chkUlohaDokoncena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkUlohaDokoncena.Properties.Caption = resources.GetString("chkUlohaDokoncena.Properties.Caption")
        Me.chkUlohaDokoncena.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem1, Me.BLayoutControlItem2, Me.SimpleLabelItem3, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.layKorenovyAdresar, Me.BLayoutControlItem3, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BImageComboBoxEditUctovat
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(500, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(339, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 64)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(500, 25)
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(59, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkUlohaNova
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(500, 23)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkUlohaDokoncena
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 112)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(500, 23)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 135)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 139)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'layKorenovyAdresar
        '
        Me.layKorenovyAdresar.Control = Me.BTextEditKorenovyAdresarCP
        Me.layKorenovyAdresar.Location = New System.Drawing.Point(0, 274)
        Me.layKorenovyAdresar.Name = "layKorenovyAdresar"
        Me.layKorenovyAdresar.Size = New System.Drawing.Size(473, 26)
        resources.ApplyResources(Me.layKorenovyAdresar, "layKorenovyAdresar")
        Me.layKorenovyAdresar.TextSize = New System.Drawing.Size(102, 13)
        Me.layKorenovyAdresar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.cmdVyberAdresarScanov
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(473, 274)
        Me.BLayoutControlItem3.MaxSize = New System.Drawing.Size(27, 26)
        Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(27, 26)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(27, 26)
        Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckNeulozitAkNedokoncUlohy
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(500, 23)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'parCrmPripad
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parCrmPripad"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckNeulozitAkNedokoncUlohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKorenovyAdresarCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditUctovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUlohaNova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUlohaDokoncena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKorenovyAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BImageComboBoxEditUctovat As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKorenovyAdresarCP As Fw.Win.bTextEdit
    Friend WithEvents layKorenovyAdresar As Fw.Win.bLayoutControlItem
    Friend WithEvents cmdVyberAdresarScanov As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents chkUlohaNova As Fw.Win.bCheckEdit
    Friend WithEvents chkUlohaDokoncena As Fw.Win.bCheckEdit
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckNeulozitAkNedokoncUlohy As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
