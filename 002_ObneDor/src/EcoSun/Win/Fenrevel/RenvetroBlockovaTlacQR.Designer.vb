Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RenvetroBlockovaTlacQR
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RenvetroBlockovaTlacQR))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BComboBoxEditTlaciaren = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonTlacit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditKusy = New ObneDor.Fw.Win.bCalcEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTlacitkoOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitkoZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemKusy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTlaciaren = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimerClose = New ObneDor.Fw.Win.bTimer()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitkoOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitkoZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKusy, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKusy)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(816, 99, 650, 400)
        Me.BLayoutControlMain.OptionsFocus.EnableAutoTabOrder = False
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
        Me.BComboBoxEditTlaciaren.Location = New System.Drawing.Point(82, 36)
        Me.BComboBoxEditTlaciaren.Name = "BComboBoxEditTlaciaren"
        Me.BComboBoxEditTlaciaren.NoUpAndDown = False
        Me.BComboBoxEditTlaciaren.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditTlaciaren.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditTlaciaren.Size = New System.Drawing.Size(518, 20)
        Me.BComboBoxEditTlaciaren.StyleController = Me.BLayoutControlMain
        Me.BComboBoxEditTlaciaren.TabIndex = 3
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
        Me.BSimpleButtonZrusit.TabIndex = 2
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
        Me.BSimpleButtonTlacit.TabIndex = 1
        Me.BSimpleButtonTlacit.Text = "Tlačiť"
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(82, 12)
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.ReadOnly = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(518, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControlMain
        Me.BTextEditNazov.TabIndex = 5
        Me.BTextEditNazov.TabStop = False
        '
        'BCalcEditKusy
        '
        Me.BCalcEditKusy.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BCalcEditKusy.EnterIndex = 0
        Me.BCalcEditKusy.EnterStop = False
        Me.BCalcEditKusy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKusy.Location = New System.Drawing.Point(388, 60)
        Me.BCalcEditKusy.Name = "BCalcEditKusy"
        Me.BCalcEditKusy.NemenitDisabledColor = False
        Me.BCalcEditKusy.NezobrazovatKalkulacku = True
        Me.BCalcEditKusy.NezobrazovatNulu = False
        Me.BCalcEditKusy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKusy.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditKusy.Properties.MaskSettings.Set("mask", "d")
        Me.BCalcEditKusy.Size = New System.Drawing.Size(212, 20)
        Me.BCalcEditKusy.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKusy.TabIndex = 0
        Me.BCalcEditKusy.ZobrazovatNulyZaDesCiarkou = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem6, Me.BLayoutControlItemTlacitkoOK, Me.BLayoutControlItemTlacitkoZrusit, Me.EmptySpaceItem1, Me.BLayoutControlItemKusy, Me.EmptySpaceItem2, Me.BLayoutControlItemNazov, Me.EmptySpaceItem3, Me.BLayoutControlItemTlaciaren})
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
        'BLayoutControlItemKusy
        '
        Me.BLayoutControlItemKusy.Control = Me.BCalcEditKusy
        Me.BLayoutControlItemKusy.Location = New System.Drawing.Point(306, 48)
        Me.BLayoutControlItemKusy.Name = "BLayoutControlItemKusy"
        Me.BLayoutControlItemKusy.Size = New System.Drawing.Size(286, 24)
        Me.BLayoutControlItemKusy.Text = "Počet kusov"
        Me.BLayoutControlItemKusy.TextSize = New System.Drawing.Size(58, 13)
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
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(58, 13)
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
        Me.BLayoutControlItemTlaciaren.TextSize = New System.Drawing.Size(58, 13)
        '
        'BTimerClose
        '
        Me.BTimerClose.Interval = 200
        '
        'RenvetroBlockovaTlacQR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(612, 155)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "RenvetroBlockovaTlacQR"
        Me.Text = "Tlač QR kódu s množstvom"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BComboBoxEditTlaciaren.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitkoOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitkoZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKusy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlaciaren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCalcEditKusy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemKusy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemNazov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonTlacit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemTlacitkoOK As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTlacitkoZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTimerClose As ObneDor.Fw.Win.bTimer
    Friend WithEvents BComboBoxEditTlaciaren As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents BLayoutControlItemTlaciaren As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
