Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NastaveniaPreVykazy
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NastaveniaPreVykazy))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditTiezZaraditDoSP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTiezZaraditDoZP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditDniZP = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BCalcEditDniSP = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditTiezZaraditDoSP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTiezZaraditDoZP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDniZP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDniSP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 227)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(511, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDniSP)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDniZP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTiezZaraditDoSP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTiezZaraditDoZP)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(812, 3, 650, 400))
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(511, 196)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditTiezZaraditDoSP
        '
        Me.BCheckEditTiezZaraditDoSP.EnterIndex = 0
        Me.BCheckEditTiezZaraditDoSP.EnterStop = False
        Me.BCheckEditTiezZaraditDoSP.HodnotaAutomatickyPamatat = False
        Me.BCheckEditTiezZaraditDoSP.Location = New System.Drawing.Point(24, 119)
        Me.BCheckEditTiezZaraditDoSP.MenuManager = Me.BarManagerEdit
        Me.BCheckEditTiezZaraditDoSP.Name = "BCheckEditTiezZaraditDoSP"
        Me.BCheckEditTiezZaraditDoSP.Properties.Caption = "Zaradiť záznam do výkazu do Sociálnej poisťovne"
        Me.BCheckEditTiezZaraditDoSP.Size = New System.Drawing.Size(446, 19)
        Me.BCheckEditTiezZaraditDoSP.StyleController = Me.BLayoutControl1
        Me.BCheckEditTiezZaraditDoSP.TabIndex = 5
        '
        'BCheckEditTiezZaraditDoZP
        '
        Me.BCheckEditTiezZaraditDoZP.EnterIndex = 0
        Me.BCheckEditTiezZaraditDoZP.EnterStop = False
        Me.BCheckEditTiezZaraditDoZP.HodnotaAutomatickyPamatat = False
        Me.BCheckEditTiezZaraditDoZP.Location = New System.Drawing.Point(24, 30)
        Me.BCheckEditTiezZaraditDoZP.MenuManager = Me.BarManagerEdit
        Me.BCheckEditTiezZaraditDoZP.Name = "BCheckEditTiezZaraditDoZP"
        Me.BCheckEditTiezZaraditDoZP.Properties.Caption = "Zaradiť záznam do výkazu do zdravotnej poisťovne"
        Me.BCheckEditTiezZaraditDoZP.Size = New System.Drawing.Size(446, 19)
        Me.BCheckEditTiezZaraditDoZP.StyleController = Me.BLayoutControl1
        Me.BCheckEditTiezZaraditDoZP.TabIndex = 4
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlGroup2, Me.BLayoutControlGroup3})
        Me.BLayoutControlGroup1.Name = "Root"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(494, 208)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditTiezZaraditDoZP
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(450, 23)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 178)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(474, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditTiezZaraditDoSP
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(450, 23)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BCalcEditDniZP
        '
        Me.BCalcEditDniZP.EnterIndex = 0
        Me.BCalcEditDniZP.EnterStop = False
        Me.BCalcEditDniZP.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDniZP.Location = New System.Drawing.Point(117, 53)
        Me.BCalcEditDniZP.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDniZP.Name = "BCalcEditDniZP"
        Me.BCalcEditDniZP.NemenitDisabledColor = False
        Me.BCalcEditDniZP.NezobrazovatKalkulacku = True
        Me.BCalcEditDniZP.NezobrazovatNulu = False
        Me.BCalcEditDniZP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDniZP.Size = New System.Drawing.Size(128, 20)
        Me.BCalcEditDniZP.StyleController = Me.BLayoutControl1
        Me.BCalcEditDniZP.TabIndex = 6
        Me.BCalcEditDniZP.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditDniZP
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 23)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(225, 24)
        Me.BLayoutControlItem3.Text = "Počet dni poistenia"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(90, 13)
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3, Me.BLayoutControlItem1, Me.EmptySpaceItem2})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(474, 89)
        Me.BLayoutControlGroup2.Text = "Zdravotné poistenie"
        '
        'BLayoutControlGroup3
        '
        Me.BLayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.BLayoutControlItem4, Me.EmptySpaceItem3})
        Me.BLayoutControlGroup3.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlGroup3.Name = "BLayoutControlGroup3"
        Me.BLayoutControlGroup3.Size = New System.Drawing.Size(474, 89)
        Me.BLayoutControlGroup3.Text = "Sociálne poistenie"
        '
        'BCalcEditDniSP
        '
        Me.BCalcEditDniSP.EnterIndex = 0
        Me.BCalcEditDniSP.EnterStop = False
        Me.BCalcEditDniSP.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDniSP.Location = New System.Drawing.Point(117, 142)
        Me.BCalcEditDniSP.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDniSP.Name = "BCalcEditDniSP"
        Me.BCalcEditDniSP.NemenitDisabledColor = False
        Me.BCalcEditDniSP.NezobrazovatKalkulacku = True
        Me.BCalcEditDniSP.NezobrazovatNulu = False
        Me.BCalcEditDniSP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDniSP.Size = New System.Drawing.Size(128, 20)
        Me.BCalcEditDniSP.StyleController = Me.BLayoutControl1
        Me.BCalcEditDniSP.TabIndex = 7
        Me.BCalcEditDniSP.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditDniSP
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 23)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(225, 24)
        Me.BLayoutControlItem4.Text = "Počet dni poistenia"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(90, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(225, 23)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(225, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(225, 23)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(225, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'NastaveniaPreVykazy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(511, 271)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "NastaveniaPreVykazy"
        Me.Text = "Nastavenie pre výkazy"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditTiezZaraditDoSP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTiezZaraditDoZP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDniZP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDniSP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditTiezZaraditDoZP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditTiezZaraditDoSP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDniZP As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDniSP As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
