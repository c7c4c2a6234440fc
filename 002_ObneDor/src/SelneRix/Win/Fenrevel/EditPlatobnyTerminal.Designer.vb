Imports DevExpress.XtraBars
Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditPlatobnyTerminal
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEdit2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCislo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCisloPoslednejTransakcie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents layCisloPoslednejTransakcie As ObneDor.Fw.Win.bLayoutControlItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPlatobnyTerminal))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditCisloPoslednejTransakcie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layCisloPoslednejTransakcie = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditCisloPoslednejTransakcie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCisloPoslednejTransakcie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCisloPoslednejTransakcie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCislo)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(869, 264, 467, 486))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditCisloPoslednejTransakcie
        '
        Me.BCalcEditCisloPoslednejTransakcie.EnterIndex = 0
        Me.BCalcEditCisloPoslednejTransakcie.EnterStop = False
        Me.BCalcEditCisloPoslednejTransakcie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCisloPoslednejTransakcie, "BCalcEditCisloPoslednejTransakcie")
        Me.BCalcEditCisloPoslednejTransakcie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCisloPoslednejTransakcie.Name = "BCalcEditCisloPoslednejTransakcie"
        Me.BCalcEditCisloPoslednejTransakcie.NemenitDisabledColor = False
        Me.BCalcEditCisloPoslednejTransakcie.NezobrazovatKalkulacku = True
        Me.BCalcEditCisloPoslednejTransakcie.NezobrazovatNulu = False
        Me.BCalcEditCisloPoslednejTransakcie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCisloPoslednejTransakcie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCisloPoslednejTransakcie.StyleController = Me.BLayoutControl1
        Me.BCalcEditCisloPoslednejTransakcie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEdit2
        '
        Me.BCalcEdit2.EnterIndex = 0
        Me.BCalcEdit2.EnterStop = False
        Me.BCalcEdit2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit2, "BCalcEdit2")
        Me.BCalcEdit2.MenuManager = Me.BarManagerEdit
        Me.BCalcEdit2.Name = "BCalcEdit2"
        Me.BCalcEdit2.NemenitDisabledColor = False
        Me.BCalcEdit2.NezobrazovatKalkulacku = True
        Me.BCalcEdit2.NezobrazovatNulu = False
        Me.BCalcEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit2.StyleController = Me.BLayoutControl1
        Me.BCalcEdit2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCislo
        '
        Me.BCalcEditCislo.EnterIndex = 0
        Me.BCalcEditCislo.EnterStop = False
        Me.BCalcEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCislo, "BCalcEditCislo")
        Me.BCalcEditCislo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCislo.Name = "BCalcEditCislo"
        Me.BCalcEditCislo.NemenitDisabledColor = False
        Me.BCalcEditCislo.NezobrazovatKalkulacku = True
        Me.BCalcEditCislo.NezobrazovatNulu = False
        Me.BCalcEditCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCislo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCislo.StyleController = Me.BLayoutControl1
        Me.BCalcEditCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.layCislo, Me.BLayoutControlItem2, Me.BEmptySpaceItem1, Me.layCisloPoslednejTransakcie})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(472, 194)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(452, 102)
        '
        'layCislo
        '
        Me.layCislo.Control = Me.BCalcEditCislo
        Me.layCislo.Location = New System.Drawing.Point(0, 0)
        Me.layCislo.Name = "layCislo"
        Me.layCislo.Size = New System.Drawing.Size(226, 24)
        resources.ApplyResources(Me.layCislo, "layCislo")
        Me.layCislo.TextSize = New System.Drawing.Size(123, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEdit2
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(452, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(123, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(226, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(226, 48)
        '
        'layCisloPoslednejTransakcie
        '
        Me.layCisloPoslednejTransakcie.Control = Me.BCalcEditCisloPoslednejTransakcie
        Me.layCisloPoslednejTransakcie.Location = New System.Drawing.Point(0, 24)
        Me.layCisloPoslednejTransakcie.Name = "layCisloPoslednejTransakcie"
        Me.layCisloPoslednejTransakcie.Size = New System.Drawing.Size(226, 24)
        resources.ApplyResources(Me.layCisloPoslednejTransakcie, "layCisloPoslednejTransakcie")
        Me.layCisloPoslednejTransakcie.TextSize = New System.Drawing.Size(123, 13)
        '
        'EditPlatobnyTerminal
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Image = Global.ObneDor.My.Resources.Resources.platobny_terminal16
        Me.Name = "EditPlatobnyTerminal"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditCisloPoslednejTransakcie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCisloPoslednejTransakcie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
