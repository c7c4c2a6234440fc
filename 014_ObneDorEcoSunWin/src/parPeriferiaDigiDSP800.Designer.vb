<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parPeriferiaDigiDSP800
    Inherits _parEcoSun

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the control Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPeriferiaDigiDSP800))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonPrikazTest = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemPrikazy = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemPrikazVymazanieVsetko = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemSQL = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BTextEditDbServer = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItemDbServer = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditDbDatabaza = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItemDbDatabaza = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditDbUser = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItemDbUser = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditDbHeslo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItemDbHeslo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditMachineNumber = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItemMachineNumber = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPrikazy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrikazVymazanieVsetko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSQL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDbServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDbServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDbDatabaza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDbDatabaza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDbUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDbUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDbHeslo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDbHeslo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMachineNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMachineNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMachineNumber)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDbHeslo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDbUser)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDbDatabaza)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDbServer)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrikazTest)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1363, 174, 345, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButtonPrikazTest
        '
        Me.BSimpleButtonPrikazTest.EnterIndex = 0
        Me.BSimpleButtonPrikazTest.EnterMoveNextControl = False
        Me.BSimpleButtonPrikazTest.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonPrikazTest, "BSimpleButtonPrikazTest")
        Me.BSimpleButtonPrikazTest.Name = "BSimpleButtonPrikazTest"
        Me.BSimpleButtonPrikazTest.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPrikazTest.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.SimpleLabelItemPrikazy, Me.BLayoutControlItemPrikazVymazanieVsetko, Me.EmptySpaceItem7, Me.SimpleLabelItemSQL, Me.EmptySpaceItem2, Me.BLayoutControlItemDbServer, Me.BLayoutControlItemDbDatabaza, Me.BLayoutControlItemDbUser, Me.BLayoutControlItemDbHeslo, Me.BLayoutControlItemMachineNumber, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 132)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 168)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPrikazy
        '
        Me.SimpleLabelItemPrikazy.AllowHotTrack = False
        Me.SimpleLabelItemPrikazy.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPrikazy.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPrikazy.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPrikazy.Location = New System.Drawing.Point(0, 89)
        Me.SimpleLabelItemPrikazy.Name = "SimpleLabelItemPrikazy"
        Me.SimpleLabelItemPrikazy.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemPrikazy, "SimpleLabelItemPrikazy")
        Me.SimpleLabelItemPrikazy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPrikazy.TextSize = New System.Drawing.Size(95, 13)
        '
        'BLayoutControlItemPrikazVymazanieVsetko
        '
        Me.BLayoutControlItemPrikazVymazanieVsetko.Control = Me.BSimpleButtonPrikazTest
        Me.BLayoutControlItemPrikazVymazanieVsetko.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItemPrikazVymazanieVsetko.Name = "BLayoutControlItemPrikazVymazanieVsetko"
        Me.BLayoutControlItemPrikazVymazanieVsetko.Size = New System.Drawing.Size(250, 26)
        Me.BLayoutControlItemPrikazVymazanieVsetko.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPrikazVymazanieVsetko.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(250, 106)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(250, 26)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem35
        '
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem1
        '
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem1.Name = "LayoutControlItem35"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem2
        '
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem2.Name = "LayoutControlItem35"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(123, 16)
        '
        'SimpleLabelItemSQL
        '
        Me.SimpleLabelItemSQL.AllowHotTrack = False
        Me.SimpleLabelItemSQL.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemSQL.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemSQL.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemSQL.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemSQL.Name = "SimpleLabelItemSQL"
        Me.SimpleLabelItemSQL.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemSQL, "SimpleLabelItemSQL")
        Me.SimpleLabelItemSQL.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemSQL.TextSize = New System.Drawing.Size(41, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(259, 65)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(241, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BTextEditDbServer
        '
        Me.BTextEditDbServer.EnterIndex = 0
        Me.BTextEditDbServer.EnterStop = False
        Me.BTextEditDbServer.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDbServer, "BTextEditDbServer")
        Me.BTextEditDbServer.Name = "BTextEditDbServer"
        Me.BTextEditDbServer.NoUpAndDown = True
        Me.BTextEditDbServer.ReadOnlyKeepNormalColors = True
        Me.BTextEditDbServer.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemDbServer
        '
        Me.BLayoutControlItemDbServer.Control = Me.BTextEditDbServer
        Me.BLayoutControlItemDbServer.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemDbServer.Name = "BLayoutControlItemDbServer"
        Me.BLayoutControlItemDbServer.Size = New System.Drawing.Size(249, 24)
        resources.ApplyResources(Me.BLayoutControlItemDbServer, "BLayoutControlItemDbServer")
        Me.BLayoutControlItemDbServer.TextSize = New System.Drawing.Size(78, 13)
        '
        'BTextEditDbDatabaza
        '
        Me.BTextEditDbDatabaza.EnterIndex = 0
        Me.BTextEditDbDatabaza.EnterStop = False
        Me.BTextEditDbDatabaza.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDbDatabaza, "BTextEditDbDatabaza")
        Me.BTextEditDbDatabaza.Name = "BTextEditDbDatabaza"
        Me.BTextEditDbDatabaza.NoUpAndDown = True
        Me.BTextEditDbDatabaza.ReadOnlyKeepNormalColors = True
        Me.BTextEditDbDatabaza.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemDbDatabaza
        '
        Me.BLayoutControlItemDbDatabaza.Control = Me.BTextEditDbDatabaza
        Me.BLayoutControlItemDbDatabaza.Location = New System.Drawing.Point(259, 17)
        Me.BLayoutControlItemDbDatabaza.Name = "BLayoutControlItemDbDatabaza"
        Me.BLayoutControlItemDbDatabaza.Size = New System.Drawing.Size(241, 24)
        resources.ApplyResources(Me.BLayoutControlItemDbDatabaza, "BLayoutControlItemDbDatabaza")
        Me.BLayoutControlItemDbDatabaza.TextSize = New System.Drawing.Size(78, 13)
        '
        'BTextEditDbUser
        '
        Me.BTextEditDbUser.EnterIndex = 0
        Me.BTextEditDbUser.EnterStop = False
        Me.BTextEditDbUser.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDbUser, "BTextEditDbUser")
        Me.BTextEditDbUser.Name = "BTextEditDbUser"
        Me.BTextEditDbUser.NoUpAndDown = True
        Me.BTextEditDbUser.ReadOnlyKeepNormalColors = True
        Me.BTextEditDbUser.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemDbUser
        '
        Me.BLayoutControlItemDbUser.Control = Me.BTextEditDbUser
        Me.BLayoutControlItemDbUser.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemDbUser.Name = "BLayoutControlItemDbUser"
        Me.BLayoutControlItemDbUser.Size = New System.Drawing.Size(249, 24)
        resources.ApplyResources(Me.BLayoutControlItemDbUser, "BLayoutControlItemDbUser")
        Me.BLayoutControlItemDbUser.TextSize = New System.Drawing.Size(78, 13)
        '
        'BTextEditDbHeslo
        '
        Me.BTextEditDbHeslo.EnterIndex = 0
        Me.BTextEditDbHeslo.EnterStop = False
        Me.BTextEditDbHeslo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDbHeslo, "BTextEditDbHeslo")
        Me.BTextEditDbHeslo.Name = "BTextEditDbHeslo"
        Me.BTextEditDbHeslo.NoUpAndDown = True
        Me.BTextEditDbHeslo.Properties.UseSystemPasswordChar = True
        Me.BTextEditDbHeslo.ReadOnlyKeepNormalColors = True
        Me.BTextEditDbHeslo.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemDbHeslo
        '
        Me.BLayoutControlItemDbHeslo.Control = Me.BTextEditDbHeslo
        Me.BLayoutControlItemDbHeslo.Location = New System.Drawing.Point(259, 41)
        Me.BLayoutControlItemDbHeslo.Name = "BLayoutControlItemDbHeslo"
        Me.BLayoutControlItemDbHeslo.Size = New System.Drawing.Size(241, 24)
        resources.ApplyResources(Me.BLayoutControlItemDbHeslo, "BLayoutControlItemDbHeslo")
        Me.BLayoutControlItemDbHeslo.TextSize = New System.Drawing.Size(78, 13)
        '
        'BTextEditMachineNumber
        '
        Me.BTextEditMachineNumber.EnterIndex = 0
        Me.BTextEditMachineNumber.EnterStop = False
        Me.BTextEditMachineNumber.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMachineNumber, "BTextEditMachineNumber")
        Me.BTextEditMachineNumber.Name = "BTextEditMachineNumber"
        Me.BTextEditMachineNumber.NoUpAndDown = True
        Me.BTextEditMachineNumber.ReadOnlyKeepNormalColors = True
        Me.BTextEditMachineNumber.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemMachineNumber
        '
        Me.BLayoutControlItemMachineNumber.Control = Me.BTextEditMachineNumber
        Me.BLayoutControlItemMachineNumber.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItemMachineNumber.Name = "BLayoutControlItemMachineNumber"
        Me.BLayoutControlItemMachineNumber.Size = New System.Drawing.Size(249, 24)
        resources.ApplyResources(Me.BLayoutControlItemMachineNumber, "BLayoutControlItemMachineNumber")
        Me.BLayoutControlItemMachineNumber.TextSize = New System.Drawing.Size(78, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(249, 17)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'parPeriferiaDigiDSP800
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPeriferiaDigiDSP800"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPrikazy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrikazVymazanieVsetko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemSQL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDbServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDbServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDbDatabaza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDbDatabaza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDbUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDbUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDbHeslo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDbHeslo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMachineNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMachineNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonPrikazTest As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents SimpleLabelItemPrikazy As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItemPrikazVymazanieVsetko As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditMachineNumber As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditDbHeslo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditDbUser As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditDbDatabaza As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditDbServer As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents SimpleLabelItemSQL As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemDbServer As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDbDatabaza As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDbUser As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDbHeslo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemMachineNumber As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
