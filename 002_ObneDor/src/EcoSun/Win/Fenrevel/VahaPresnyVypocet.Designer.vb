Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class VahaPresnyVypocet
    Inherits Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VahaPresnyVypocet))
        Me.BLayoutControlMain = New Fw.Win.bLayoutControl()
        Me.BCalcEditVahaVysledna = New Fw.Win.bCalcEdit()
        Me.BSimpleButtonZrusit = New Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New Fw.Win.bSimpleButton()
        Me.BSpinEditKusy = New Fw.Win.bSpinEdit()
        Me.BTextEditNazov = New Fw.Win.bTextEdit()
        Me.BCalcEditVaha = New Fw.Win.bCalcEdit()
        Me.Root = New Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTlacitkoOK = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitkoZrusit = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemKusy = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVaha = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVahaVysledna = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemNazov = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BTimerVaha = New Fw.Win.bTimer()
        Me.BTimerClose = New Fw.Win.bTimer()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCalcEditVahaVysledna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditKusy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVaha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitkoOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitkoZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKusy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVaha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVahaVysledna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditVahaVysledna)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Controls.Add(Me.BSpinEditKusy)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditVaha)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(816, 99, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(524, 135)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BCalcEditVahaVysledna
        '
        Me.BCalcEditVahaVysledna.EnterIndex = 0
        Me.BCalcEditVahaVysledna.EnterStop = False
        Me.BCalcEditVahaVysledna.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVahaVysledna.Location = New System.Drawing.Point(393, 60)
        Me.BCalcEditVahaVysledna.Name = "BCalcEditVahaVysledna"
        Me.BCalcEditVahaVysledna.NemenitDisabledColor = False
        Me.BCalcEditVahaVysledna.NezobrazovatKalkulacku = True
        Me.BCalcEditVahaVysledna.NezobrazovatNulu = False
        Me.BCalcEditVahaVysledna.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BCalcEditVahaVysledna.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditVahaVysledna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVahaVysledna.Properties.ReadOnly = True
        Me.BCalcEditVahaVysledna.Size = New System.Drawing.Size(119, 20)
        Me.BCalcEditVahaVysledna.StyleController = Me.BLayoutControlMain
        Me.BCalcEditVahaVysledna.TabIndex = 10
        Me.BCalcEditVahaVysledna.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(390, 101)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(122, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 9
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(264, 101)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(122, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 8
        Me.BSimpleButtonOK.Text = "OK"
        '
        'BSpinEditKusy
        '
        Me.BSpinEditKusy.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditKusy.Location = New System.Drawing.Point(131, 36)
        Me.BSpinEditKusy.Name = "BSpinEditKusy"
        Me.BSpinEditKusy.NoUpAndDown = True
        Me.BSpinEditKusy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditKusy.Properties.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.BSpinEditKusy.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditKusy.Size = New System.Drawing.Size(129, 20)
        Me.BSpinEditKusy.StyleController = Me.BLayoutControlMain
        Me.BSpinEditKusy.TabIndex = 7
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(131, 12)
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.ReadOnly = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(381, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControlMain
        Me.BTextEditNazov.TabIndex = 5
        '
        'BCalcEditVaha
        '
        Me.BCalcEditVaha.EnterIndex = 0
        Me.BCalcEditVaha.EnterStop = False
        Me.BCalcEditVaha.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVaha.Location = New System.Drawing.Point(393, 36)
        Me.BCalcEditVaha.Name = "BCalcEditVaha"
        Me.BCalcEditVaha.NemenitDisabledColor = False
        Me.BCalcEditVaha.NezobrazovatKalkulacku = True
        Me.BCalcEditVaha.NezobrazovatNulu = False
        Me.BCalcEditVaha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVaha.Properties.ReadOnly = True
        Me.BCalcEditVaha.Size = New System.Drawing.Size(119, 20)
        Me.BCalcEditVaha.StyleController = Me.BLayoutControlMain
        Me.BCalcEditVaha.TabIndex = 4
        Me.BCalcEditVaha.ZobrazovatNulyZaDesCiarkou = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem6, Me.BLayoutControlItemTlacitkoOK, Me.BLayoutControlItemTlacitkoZrusit, Me.EmptySpaceItem1, Me.BLayoutControlItemKusy, Me.BLayoutControlItemVaha, Me.BLayoutControlItemVahaVysledna, Me.EmptySpaceItem2, Me.BLayoutControlItemNazov, Me.EmptySpaceItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(524, 135)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 89)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(252, 26)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemTlacitkoOK
        '
        Me.BLayoutControlItemTlacitkoOK.Control = Me.BSimpleButtonOK
        Me.BLayoutControlItemTlacitkoOK.Location = New System.Drawing.Point(252, 89)
        Me.BLayoutControlItemTlacitkoOK.Name = "BLayoutControlItemTlacitkoOK"
        Me.BLayoutControlItemTlacitkoOK.Size = New System.Drawing.Size(126, 26)
        Me.BLayoutControlItemTlacitkoOK.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTlacitkoOK.TextVisible = False
        '
        'BLayoutControlItemTlacitkoZrusit
        '
        Me.BLayoutControlItemTlacitkoZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemTlacitkoZrusit.Location = New System.Drawing.Point(378, 89)
        Me.BLayoutControlItemTlacitkoZrusit.Name = "BLayoutControlItemTlacitkoZrusit"
        Me.BLayoutControlItemTlacitkoZrusit.Size = New System.Drawing.Size(126, 26)
        Me.BLayoutControlItemTlacitkoZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTlacitkoZrusit.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(504, 17)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemKusy
        '
        Me.BLayoutControlItemKusy.Control = Me.BSpinEditKusy
        Me.BLayoutControlItemKusy.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemKusy.Name = "BLayoutControlItemKusy"
        Me.BLayoutControlItemKusy.Size = New System.Drawing.Size(252, 24)
        Me.BLayoutControlItemKusy.Text = "Počet kusov"
        Me.BLayoutControlItemKusy.TextSize = New System.Drawing.Size(107, 13)
        '
        'BLayoutControlItemVaha
        '
        Me.BLayoutControlItemVaha.Control = Me.BCalcEditVaha
        Me.BLayoutControlItemVaha.Location = New System.Drawing.Point(262, 24)
        Me.BLayoutControlItemVaha.Name = "BLayoutControlItemVaha"
        Me.BLayoutControlItemVaha.Size = New System.Drawing.Size(242, 24)
        Me.BLayoutControlItemVaha.Text = "Hmotnosť z váhy"
        Me.BLayoutControlItemVaha.TextSize = New System.Drawing.Size(107, 13)
        '
        'BLayoutControlItemVahaVysledna
        '
        Me.BLayoutControlItemVahaVysledna.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BLayoutControlItemVahaVysledna.AppearanceItemCaption.Options.UseFont = True
        Me.BLayoutControlItemVahaVysledna.Control = Me.BCalcEditVahaVysledna
        Me.BLayoutControlItemVahaVysledna.Location = New System.Drawing.Point(262, 48)
        Me.BLayoutControlItemVahaVysledna.Name = "BLayoutControlItemVahaVysledna"
        Me.BLayoutControlItemVahaVysledna.Size = New System.Drawing.Size(242, 24)
        Me.BLayoutControlItemVahaVysledna.Text = "Váha jedného kusu"
        Me.BLayoutControlItemVahaVysledna.TextSize = New System.Drawing.Size(107, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(252, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(504, 24)
        Me.BLayoutControlItemNazov.Text = "Názov karty"
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(107, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(252, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BTimerVaha
        '
        Me.BTimerVaha.Interval = 250
        '
        'BTimerClose
        '
        Me.BTimerClose.Interval = 200
        '
        'VahaPresnyVypocet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 135)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "VahaPresnyVypocet"
        Me.Text = "Váženie"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCalcEditVahaVysledna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditKusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVaha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitkoOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitkoZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKusy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVaha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVahaVysledna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents BSimpleButtonOK As Fw.Win.bSimpleButton
    Friend WithEvents BSpinEditKusy As Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItemKusy As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemTlacitkoOK As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTlacitkoZrusit As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditVahaVysledna As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemVahaVysledna As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTimerClose As Fw.Win.bTimer
End Class
End Namespace
