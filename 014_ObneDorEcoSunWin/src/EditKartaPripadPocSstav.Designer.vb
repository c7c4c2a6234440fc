<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditKartaPripadPocSstav
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKartaPripadPocSstav))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditSkladovaKarta = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCalcEditStav = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditCenaBezDPH = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditTagNum1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditSkladovaKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaBezDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTagNum1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(433, 44)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTagNum1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaBezDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditStav)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkladovaKarta)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(668, 50, 650, 400))
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(433, 203)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditSkladovaKarta
        '
        Me.BTextEditSkladovaKarta.EnterIndex = 0
        Me.BTextEditSkladovaKarta.EnterStop = False
        Me.BTextEditSkladovaKarta.HodnotaAutomatickyPamatat = False
        Me.BTextEditSkladovaKarta.Location = New System.Drawing.Point(100, 12)
        Me.BTextEditSkladovaKarta.MenuManager = Me.BarManagerEdit
        Me.BTextEditSkladovaKarta.Name = "BTextEditSkladovaKarta"
        Me.BTextEditSkladovaKarta.NoUpAndDown = True
        Me.BTextEditSkladovaKarta.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkladovaKarta.Size = New System.Drawing.Size(321, 20)
        Me.BTextEditSkladovaKarta.StyleController = Me.BLayoutControl1
        Me.BTextEditSkladovaKarta.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.EmptySpaceItem2, Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(433, 203)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditSkladovaKarta
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(413, 24)
        Me.BLayoutControlItem1.Text = resources.GetString("BLayoutControlItem1.Text")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(76, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(413, 87)
        '
        'BCalcEditStav
        '
        Me.BCalcEditStav.EnterIndex = 0
        Me.BCalcEditStav.EnterStop = False
        Me.BCalcEditStav.HodnotaAutomatickyPamatat = False
        Me.BCalcEditStav.Location = New System.Drawing.Point(100, 36)
        Me.BCalcEditStav.MenuManager = Me.BarManagerEdit
        Me.BCalcEditStav.Name = "BCalcEditStav"
        Me.BCalcEditStav.NemenitDisabledColor = False
        Me.BCalcEditStav.NezobrazovatKalkulacku = True
        Me.BCalcEditStav.NezobrazovatNulu = False
        Me.BCalcEditStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditStav.Size = New System.Drawing.Size(173, 20)
        Me.BCalcEditStav.StyleController = Me.BLayoutControl1
        Me.BCalcEditStav.TabIndex = 5
        Me.BCalcEditStav.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditStav
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(265, 24)
        Me.BLayoutControlItem2.Text = resources.GetString("BLayoutControlItem2.Text")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(76, 13)
        '
        'BCalcEditCenaBezDPH
        '
        Me.BCalcEditCenaBezDPH.EnterIndex = 0
        Me.BCalcEditCenaBezDPH.EnterStop = False
        Me.BCalcEditCenaBezDPH.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaBezDPH.Location = New System.Drawing.Point(100, 60)
        Me.BCalcEditCenaBezDPH.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCenaBezDPH.Name = "BCalcEditCenaBezDPH"
        Me.BCalcEditCenaBezDPH.NemenitDisabledColor = False
        Me.BCalcEditCenaBezDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaBezDPH.NezobrazovatNulu = False
        Me.BCalcEditCenaBezDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCenaBezDPH.Size = New System.Drawing.Size(173, 20)
        Me.BCalcEditCenaBezDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaBezDPH.TabIndex = 6
        Me.BCalcEditCenaBezDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditCenaBezDPH
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(265, 24)
        Me.BLayoutControlItem3.Text = resources.GetString("BLayoutControlItem3.Text")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(76, 13)
        '
        'BCalcEditTagNum1
        '
        Me.BCalcEditTagNum1.EnterIndex = 0
        Me.BCalcEditTagNum1.EnterStop = False
        Me.BCalcEditTagNum1.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTagNum1.Location = New System.Drawing.Point(100, 84)
        Me.BCalcEditTagNum1.MenuManager = Me.BarManagerEdit
        Me.BCalcEditTagNum1.Name = "BCalcEditTagNum1"
        Me.BCalcEditTagNum1.NemenitDisabledColor = False
        Me.BCalcEditTagNum1.NezobrazovatKalkulacku = True
        Me.BCalcEditTagNum1.NezobrazovatNulu = False
        Me.BCalcEditTagNum1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTagNum1.Size = New System.Drawing.Size(173, 20)
        Me.BCalcEditTagNum1.StyleController = Me.BLayoutControl1
        Me.BCalcEditTagNum1.TabIndex = 7
        Me.BCalcEditTagNum1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditTagNum1
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(265, 24)
        Me.BLayoutControlItem4.Text = resources.GetString("BLayoutControlItem4.Text")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(76, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(265, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(148, 72)
        '
        'EditKartaPripadPocSstav
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(433, 271)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditKartaPripadPocSstav"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditSkladovaKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaBezDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTagNum1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditSkladovaKarta As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditTagNum1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaBezDPH As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditStav As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
