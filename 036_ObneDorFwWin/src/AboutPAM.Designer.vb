<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutPAM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutPAM))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditImportDochadzka = New ObneDor.Fw.Win.bTextEdit()
        Me.cmdZatvorit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditVelkyVypocetObdobie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditImportWinPAMPriemeryNaNahradu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditImportWinPAMOdchylky = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditImportWinPAMAktualnyRok = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditImportWinPAMMinulyRok = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditImportDochadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVelkyVypocetObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditImportWinPAMPriemeryNaNahradu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditImportWinPAMOdchylky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditImportWinPAMAktualnyRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditImportWinPAMMinulyRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditImportDochadzka)
        Me.BLayoutControl1.Controls.Add(Me.cmdZatvorit)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVelkyVypocetObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditImportWinPAMPriemeryNaNahradu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditImportWinPAMOdchylky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditImportWinPAMAktualnyRok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditImportWinPAMMinulyRok)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditImportDochadzka
        '
        Me.BTextEditImportDochadzka.EnterIndex = 0
        Me.BTextEditImportDochadzka.EnterStop = False
        Me.BTextEditImportDochadzka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditImportDochadzka, "BTextEditImportDochadzka")
        Me.BTextEditImportDochadzka.Name = "BTextEditImportDochadzka"
        Me.BTextEditImportDochadzka.NoUpAndDown = True
        Me.BTextEditImportDochadzka.ReadOnlyKeepNormalColors = True
        Me.BTextEditImportDochadzka.StyleController = Me.BLayoutControl1
        '
        'cmdZatvorit
        '
        Me.cmdZatvorit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZatvorit.EnterIndex = 0
        Me.cmdZatvorit.EnterMoveNextControl = False
        Me.cmdZatvorit.EnterStop = False
        Me.cmdZatvorit.ImageOptions.Image = My.Resources.Resources.Action_Close
        resources.ApplyResources(Me.cmdZatvorit, "cmdZatvorit")
        Me.cmdZatvorit.Name = "cmdZatvorit"
        Me.cmdZatvorit.PaintDisabledAsEnabled = False
        Me.cmdZatvorit.StyleController = Me.BLayoutControl1
        '
        'BTextEditVelkyVypocetObdobie
        '
        Me.BTextEditVelkyVypocetObdobie.EnterIndex = 0
        Me.BTextEditVelkyVypocetObdobie.EnterStop = False
        Me.BTextEditVelkyVypocetObdobie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVelkyVypocetObdobie, "BTextEditVelkyVypocetObdobie")
        Me.BTextEditVelkyVypocetObdobie.Name = "BTextEditVelkyVypocetObdobie"
        Me.BTextEditVelkyVypocetObdobie.NoUpAndDown = True
        Me.BTextEditVelkyVypocetObdobie.ReadOnlyKeepNormalColors = True
        Me.BTextEditVelkyVypocetObdobie.StyleController = Me.BLayoutControl1
        '
        'BTextEditImportWinPAMPriemeryNaNahradu
        '
        Me.BTextEditImportWinPAMPriemeryNaNahradu.EnterIndex = 0
        Me.BTextEditImportWinPAMPriemeryNaNahradu.EnterStop = False
        Me.BTextEditImportWinPAMPriemeryNaNahradu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditImportWinPAMPriemeryNaNahradu, "BTextEditImportWinPAMPriemeryNaNahradu")
        Me.BTextEditImportWinPAMPriemeryNaNahradu.Name = "BTextEditImportWinPAMPriemeryNaNahradu"
        Me.BTextEditImportWinPAMPriemeryNaNahradu.NoUpAndDown = True
        Me.BTextEditImportWinPAMPriemeryNaNahradu.ReadOnlyKeepNormalColors = True
        Me.BTextEditImportWinPAMPriemeryNaNahradu.StyleController = Me.BLayoutControl1
        '
        'BTextEditImportWinPAMOdchylky
        '
        Me.BTextEditImportWinPAMOdchylky.EnterIndex = 0
        Me.BTextEditImportWinPAMOdchylky.EnterStop = False
        Me.BTextEditImportWinPAMOdchylky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditImportWinPAMOdchylky, "BTextEditImportWinPAMOdchylky")
        Me.BTextEditImportWinPAMOdchylky.Name = "BTextEditImportWinPAMOdchylky"
        Me.BTextEditImportWinPAMOdchylky.NoUpAndDown = True
        Me.BTextEditImportWinPAMOdchylky.ReadOnlyKeepNormalColors = True
        Me.BTextEditImportWinPAMOdchylky.StyleController = Me.BLayoutControl1
        '
        'BTextEditImportWinPAMAktualnyRok
        '
        Me.BTextEditImportWinPAMAktualnyRok.EnterIndex = 0
        Me.BTextEditImportWinPAMAktualnyRok.EnterStop = False
        Me.BTextEditImportWinPAMAktualnyRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditImportWinPAMAktualnyRok, "BTextEditImportWinPAMAktualnyRok")
        Me.BTextEditImportWinPAMAktualnyRok.Name = "BTextEditImportWinPAMAktualnyRok"
        Me.BTextEditImportWinPAMAktualnyRok.NoUpAndDown = True
        Me.BTextEditImportWinPAMAktualnyRok.ReadOnlyKeepNormalColors = True
        Me.BTextEditImportWinPAMAktualnyRok.StyleController = Me.BLayoutControl1
        '
        'BTextEditImportWinPAMMinulyRok
        '
        Me.BTextEditImportWinPAMMinulyRok.EnterIndex = 0
        Me.BTextEditImportWinPAMMinulyRok.EnterStop = False
        Me.BTextEditImportWinPAMMinulyRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditImportWinPAMMinulyRok, "BTextEditImportWinPAMMinulyRok")
        Me.BTextEditImportWinPAMMinulyRok.Name = "BTextEditImportWinPAMMinulyRok"
        Me.BTextEditImportWinPAMMinulyRok.NoUpAndDown = True
        Me.BTextEditImportWinPAMMinulyRok.ReadOnlyKeepNormalColors = True
        Me.BTextEditImportWinPAMMinulyRok.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.LayoutControlItem7})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(384, 215)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditImportWinPAMMinulyRok
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(384, 30)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(164, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditImportWinPAMAktualnyRok
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(384, 30)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(164, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditImportWinPAMOdchylky
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(384, 30)
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(164, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditImportWinPAMPriemeryNaNahradu
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(384, 30)
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(164, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditVelkyVypocetObdobie
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(384, 30)
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(164, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.cmdZatvorit
        Me.LayoutControlItem6.Location = New System.Drawing.Point(192, 180)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(192, 35)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 180)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(192, 35)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditImportDochadzka
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(384, 30)
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(164, 13)
        '
        'AboutPAM
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "AboutPAM"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditImportDochadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVelkyVypocetObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditImportWinPAMPriemeryNaNahradu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditImportWinPAMOdchylky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditImportWinPAMAktualnyRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditImportWinPAMMinulyRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents BTextEditVelkyVypocetObdobie As bTextEdit
    Friend WithEvents BTextEditImportWinPAMPriemeryNaNahradu As bTextEdit
    Friend WithEvents BTextEditImportWinPAMOdchylky As bTextEdit
    Friend WithEvents BTextEditImportWinPAMAktualnyRok As bTextEdit
    Friend WithEvents BTextEditImportWinPAMMinulyRok As bTextEdit
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents cmdZatvorit As bSimpleButton
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BTextEditImportDochadzka As bTextEdit
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
End Class
