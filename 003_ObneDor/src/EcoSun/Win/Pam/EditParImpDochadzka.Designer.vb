#Region "Imports"

Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid

#End Region

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditParImpDochadzka
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditParImpDochadzka))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BEnumGridLookUpEditDenTyzden = New Fw.Win.bEnumGridLookUpEdit()
        Me.BEnumGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditHodnotaDo = New Fw.Win.bTextEdit()
        Me.BTextEditHodnotaOd = New Fw.Win.bTextEdit()
        Me.BTextEditHodnota = New Fw.Win.bTextEdit()
        Me.BLookUpEditXpcOdchylka = New Fw.Win.bLookUpEditXpc()
        Me.BLayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem6 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BEnumGridLookUpEditDenTyzden.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHodnotaDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHodnotaOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcOdchylka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 260)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(456, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDenTyzden)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHodnotaDo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHodnotaOd)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHodnota)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcOdchylka)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(857, 32, 650, 400)
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(456, 229)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BEnumGridLookUpEditDenTyzden
        '
        Me.BEnumGridLookUpEditDenTyzden.Location = New System.Drawing.Point(89, 104)
        Me.BEnumGridLookUpEditDenTyzden.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditDenTyzden.Name = "BEnumGridLookUpEditDenTyzden"
        Me.BEnumGridLookUpEditDenTyzden.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BEnumGridLookUpEditDenTyzden.Properties.PopupView = Me.BEnumGridLookUpEdit1View
        Me.BEnumGridLookUpEditDenTyzden.Size = New System.Drawing.Size(137, 20)
        Me.BEnumGridLookUpEditDenTyzden.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditDenTyzden.TabIndex = 9
        '
        'BEnumGridLookUpEdit1View
        '
        Me.BEnumGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BEnumGridLookUpEdit1View.Name = "BEnumGridLookUpEdit1View"
        Me.BEnumGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BEnumGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditHodnotaDo
        '
        Me.BTextEditHodnotaDo.EnterIndex = 0
        Me.BTextEditHodnotaDo.EnterStop = False
        Me.BTextEditHodnotaDo.HodnotaAutomatickyPamatat = False
        Me.BTextEditHodnotaDo.Location = New System.Drawing.Point(307, 70)
        Me.BTextEditHodnotaDo.MenuManager = Me.BarManagerEdit
        Me.BTextEditHodnotaDo.Name = "BTextEditHodnotaDo"
        Me.BTextEditHodnotaDo.NoUpAndDown = True
        Me.BTextEditHodnotaDo.ReadOnlyKeepNormalColors = True
        Me.BTextEditHodnotaDo.Size = New System.Drawing.Size(137, 20)
        Me.BTextEditHodnotaDo.StyleController = Me.BLayoutControl1
        Me.BTextEditHodnotaDo.TabIndex = 7
        '
        'BTextEditHodnotaOd
        '
        Me.BTextEditHodnotaOd.EnterIndex = 0
        Me.BTextEditHodnotaOd.EnterStop = False
        Me.BTextEditHodnotaOd.HodnotaAutomatickyPamatat = False
        Me.BTextEditHodnotaOd.Location = New System.Drawing.Point(89, 70)
        Me.BTextEditHodnotaOd.MenuManager = Me.BarManagerEdit
        Me.BTextEditHodnotaOd.Name = "BTextEditHodnotaOd"
        Me.BTextEditHodnotaOd.NoUpAndDown = True
        Me.BTextEditHodnotaOd.ReadOnlyKeepNormalColors = True
        Me.BTextEditHodnotaOd.Size = New System.Drawing.Size(137, 20)
        Me.BTextEditHodnotaOd.StyleController = Me.BLayoutControl1
        Me.BTextEditHodnotaOd.TabIndex = 6
        '
        'BTextEditHodnota
        '
        Me.BTextEditHodnota.EnterIndex = 0
        Me.BTextEditHodnota.EnterStop = False
        Me.BTextEditHodnota.HodnotaAutomatickyPamatat = False
        Me.BTextEditHodnota.Location = New System.Drawing.Point(89, 46)
        Me.BTextEditHodnota.MenuManager = Me.BarManagerEdit
        Me.BTextEditHodnota.Name = "BTextEditHodnota"
        Me.BTextEditHodnota.NoUpAndDown = True
        Me.BTextEditHodnota.ReadOnlyKeepNormalColors = True
        Me.BTextEditHodnota.Size = New System.Drawing.Size(137, 20)
        Me.BTextEditHodnota.StyleController = Me.BLayoutControl1
        Me.BTextEditHodnota.TabIndex = 5
        '
        'BLookUpEditXpcOdchylka
        '
        Me.BLookUpEditXpcOdchylka.DajLenPrezeranie = False
        Me.BLookUpEditXpcOdchylka.EditValueObject = Nothing
        Me.BLookUpEditXpcOdchylka.EnterIndex = 0
        Me.BLookUpEditXpcOdchylka.EnterStop = False
        Me.BLookUpEditXpcOdchylka.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcOdchylka.Location = New System.Drawing.Point(89, 12)
        Me.BLookUpEditXpcOdchylka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcOdchylka.Name = "BLookUpEditXpcOdchylka"
        Me.BLookUpEditXpcOdchylka.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcOdchylka.NoUpAndDown = True
        Me.BLookUpEditXpcOdchylka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcOdchylka.Size = New System.Drawing.Size(355, 20)
        Me.BLookUpEditXpcOdchylka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcOdchylka.TabIndex = 4
        Me.BLookUpEditXpcOdchylka.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.BLayoutControlItem6, Me.EmptySpaceItem5})
        Me.BLayoutControlGroup1.Name = "Root"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(456, 229)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXpcOdchylka
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(436, 24)
        Me.BLayoutControlItem1.Text = "Odchýlka"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 116)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(436, 93)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditHodnota
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(218, 24)
        Me.BLayoutControlItem2.Text = "Hodnota"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditHodnotaOd
        Me.BLayoutControlItem3.Enabled = False
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 58)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(218, 24)
        Me.BLayoutControlItem3.Text = "Spodná hranica"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(74, 13)
        Me.BLayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditHodnotaDo
        Me.BLayoutControlItem4.Enabled = False
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(218, 58)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(218, 24)
        Me.BLayoutControlItem4.Text = "Horná hranica"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(74, 13)
        Me.BLayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(218, 34)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(218, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(436, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 82)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(436, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BEnumGridLookUpEditDenTyzden
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 92)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(218, 24)
        Me.BLayoutControlItem6.Text = "Deň v týždni"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(218, 92)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(218, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditParImpDochadzka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(456, 304)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditParImpDochadzka"
        Me.Text = "Parameter importu"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BEnumGridLookUpEditDenTyzden.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHodnotaDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHodnotaOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcOdchylka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXpcOdchylka As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditHodnotaDo As Fw.Win.bTextEdit
    Friend WithEvents BTextEditHodnotaOd As Fw.Win.bTextEdit
    Friend WithEvents BTextEditHodnota As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BEnumGridLookUpEditDenTyzden As Fw.Win.bEnumGridLookUpEdit
    Friend WithEvents BEnumGridLookUpEdit1View As GridView
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
