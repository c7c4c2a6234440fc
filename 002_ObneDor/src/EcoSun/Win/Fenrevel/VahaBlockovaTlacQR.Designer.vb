Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VahaBlockovaTlacQR
    Inherits Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VahaBlockovaTlacQR))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BComboBoxEditTlaciaren = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonTlacit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditVaha = New ObneDor.Fw.Win.bCalcEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTlacitkoOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitkoZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemVaha = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTlaciaren = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimerVaha = New ObneDor.Fw.Win.bTimer()
        Me.BTimerClose = New ObneDor.Fw.Win.bTimer()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVaha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitkoOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitkoZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVaha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlaciaren, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BComboBoxEditTlaciaren)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonTlacit)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditVaha)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(816, 99, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(612, 155)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BComboBoxEditTlaciaren
        '
        Me.BComboBoxEditTlaciaren.EnterIndex = 0
        Me.BComboBoxEditTlaciaren.EnterStop = False
        Me.BComboBoxEditTlaciaren.HodnotaAutomatickyPamatat = True
        Me.BComboBoxEditTlaciaren.Location = New System.Drawing.Point(106, 36)
        Me.BComboBoxEditTlaciaren.Name = "BComboBoxEditTlaciaren"
        Me.BComboBoxEditTlaciaren.NoUpAndDown = False
        Me.BComboBoxEditTlaciaren.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditTlaciaren.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditTlaciaren.Size = New System.Drawing.Size(494, 20)
        Me.BComboBoxEditTlaciaren.StyleController = Me.BLayoutControlMain
        Me.BComboBoxEditTlaciaren.TabIndex = 11
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(456, 121)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(144, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 9
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonTlacit
        '
        Me.BSimpleButtonTlacit.EnterIndex = 0
        Me.BSimpleButtonTlacit.EnterMoveNextControl = False
        Me.BSimpleButtonTlacit.EnterStop = False
        Me.BSimpleButtonTlacit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonTlacit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonTlacit.Location = New System.Drawing.Point(308, 121)
        Me.BSimpleButtonTlacit.Name = "BSimpleButtonTlacit"
        Me.BSimpleButtonTlacit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTlacit.Size = New System.Drawing.Size(144, 22)
        Me.BSimpleButtonTlacit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonTlacit.TabIndex = 8
        Me.BSimpleButtonTlacit.Text = "Tlačiť"
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(106, 12)
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.ReadOnly = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(494, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControlMain
        Me.BTextEditNazov.TabIndex = 5
        '
        'BCalcEditVaha
        '
        Me.BCalcEditVaha.EnterIndex = 0
        Me.BCalcEditVaha.EnterStop = False
        Me.BCalcEditVaha.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVaha.Location = New System.Drawing.Point(412, 60)
        Me.BCalcEditVaha.Name = "BCalcEditVaha"
        Me.BCalcEditVaha.NemenitDisabledColor = False
        Me.BCalcEditVaha.NezobrazovatKalkulacku = True
        Me.BCalcEditVaha.NezobrazovatNulu = False
        Me.BCalcEditVaha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVaha.Properties.ReadOnly = True
        Me.BCalcEditVaha.Size = New System.Drawing.Size(188, 20)
        Me.BCalcEditVaha.StyleController = Me.BLayoutControlMain
        Me.BCalcEditVaha.TabIndex = 4
        Me.BCalcEditVaha.ZobrazovatNulyZaDesCiarkou = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem6, Me.BLayoutControlItemTlacitkoOK, Me.BLayoutControlItemTlacitkoZrusit, Me.EmptySpaceItem1, Me.BLayoutControlItemVaha, Me.EmptySpaceItem2, Me.BLayoutControlItemNazov, Me.EmptySpaceItem3, Me.BLayoutControlItemTlaciaren})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(612, 155)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 109)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(296, 26)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemTlacitkoOK
        '
        Me.BLayoutControlItemTlacitkoOK.Control = Me.BSimpleButtonTlacit
        Me.BLayoutControlItemTlacitkoOK.Location = New System.Drawing.Point(296, 109)
        Me.BLayoutControlItemTlacitkoOK.Name = "BLayoutControlItemTlacitkoOK"
        Me.BLayoutControlItemTlacitkoOK.Size = New System.Drawing.Size(148, 26)
        Me.BLayoutControlItemTlacitkoOK.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTlacitkoOK.TextVisible = False
        '
        'BLayoutControlItemTlacitkoZrusit
        '
        Me.BLayoutControlItemTlacitkoZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemTlacitkoZrusit.Location = New System.Drawing.Point(444, 109)
        Me.BLayoutControlItemTlacitkoZrusit.Name = "BLayoutControlItemTlacitkoZrusit"
        Me.BLayoutControlItemTlacitkoZrusit.Size = New System.Drawing.Size(148, 26)
        Me.BLayoutControlItemTlacitkoZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTlacitkoZrusit.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(592, 37)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemVaha
        '
        Me.BLayoutControlItemVaha.Control = Me.BCalcEditVaha
        Me.BLayoutControlItemVaha.Location = New System.Drawing.Point(306, 48)
        Me.BLayoutControlItemVaha.Name = "BLayoutControlItemVaha"
        Me.BLayoutControlItemVaha.Size = New System.Drawing.Size(286, 24)
        Me.BLayoutControlItemVaha.Text = "Hmotnosť z váhy"
        Me.BLayoutControlItemVaha.TextSize = New System.Drawing.Size(82, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(296, 48)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(592, 24)
        Me.BLayoutControlItemNazov.Text = "Názov karty"
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(82, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(296, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemTlaciaren
        '
        Me.BLayoutControlItemTlaciaren.Control = Me.BComboBoxEditTlaciaren
        Me.BLayoutControlItemTlaciaren.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemTlaciaren.Name = "BLayoutControlItemTlaciaren"
        Me.BLayoutControlItemTlaciaren.Size = New System.Drawing.Size(592, 24)
        Me.BLayoutControlItemTlaciaren.Text = "Tlačiareň"
        Me.BLayoutControlItemTlaciaren.TextSize = New System.Drawing.Size(82, 13)
        '
        'BTimerVaha
        '
        Me.BTimerVaha.Interval = 250
        '
        'BTimerClose
        '
        Me.BTimerClose.Interval = 200
        '
        'VahaBlockovaTlacQR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(612, 155)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "VahaBlockovaTlacQR"
        Me.Text = "Tlač QR kódu s hmotnosťou"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVaha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitkoOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitkoZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVaha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlaciaren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTimerVaha As Fw.Win.bTimer
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents BCalcEditVaha As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemVaha As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemNazov As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonTlacit As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemTlacitkoOK As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTlacitkoZrusit As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTimerClose As Fw.Win.bTimer
    Friend WithEvents BComboBoxEditTlaciaren As Fw.Win.bComboBoxEdit
    Friend WithEvents BLayoutControlItemTlaciaren As Fw.Win.bLayoutControlItem
End Class
End Namespace
