Namespace SelneRix.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPamHodnotenieFaktor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPamHodnotenieFaktor))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditSubFaktor = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditFaktor = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditXnoHodnotenie = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditSubFaktor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditFaktor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoHodnotenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 206)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(655, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSubFaktor)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditFaktor)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoHodnotenie)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(655, 182)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditSubFaktor
        '
        Me.BTextEditSubFaktor.Enabled = False
        Me.BTextEditSubFaktor.EnterIndex = 0
        Me.BTextEditSubFaktor.EnterStop = False
        Me.BTextEditSubFaktor.HodnotaAutomatickyPamatat = False
        Me.BTextEditSubFaktor.Location = New System.Drawing.Point(79, 36)
        Me.BTextEditSubFaktor.MenuManager = Me.BarManagerEdit
        Me.BTextEditSubFaktor.Name = "BTextEditSubFaktor"
        Me.BTextEditSubFaktor.NoUpAndDown = True
        Me.BTextEditSubFaktor.ReadOnlyKeepNormalColors = True
        Me.BTextEditSubFaktor.Size = New System.Drawing.Size(564, 20)
        Me.BTextEditSubFaktor.StyleController = Me.BLayoutControl1
        Me.BTextEditSubFaktor.TabIndex = 6
        '
        'BTextEditFaktor
        '
        Me.BTextEditFaktor.Enabled = False
        Me.BTextEditFaktor.EnterIndex = 0
        Me.BTextEditFaktor.EnterStop = False
        Me.BTextEditFaktor.HodnotaAutomatickyPamatat = False
        Me.BTextEditFaktor.Location = New System.Drawing.Point(79, 12)
        Me.BTextEditFaktor.MenuManager = Me.BarManagerEdit
        Me.BTextEditFaktor.Name = "BTextEditFaktor"
        Me.BTextEditFaktor.NoUpAndDown = True
        Me.BTextEditFaktor.ReadOnlyKeepNormalColors = True
        Me.BTextEditFaktor.Size = New System.Drawing.Size(564, 20)
        Me.BTextEditFaktor.StyleController = Me.BLayoutControl1
        Me.BTextEditFaktor.TabIndex = 5
        '
        'BGridLookUpEditXnoHodnotenie
        '
        Me.BGridLookUpEditXnoHodnotenie.DetailMember = Nothing
        Me.BGridLookUpEditXnoHodnotenie.EditValueObject = Nothing
        Me.BGridLookUpEditXnoHodnotenie.EnterIndex = 0
        Me.BGridLookUpEditXnoHodnotenie.EnterStop = False
        Me.BGridLookUpEditXnoHodnotenie.Funkcie = Nothing
        Me.BGridLookUpEditXnoHodnotenie.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoHodnotenie.Location = New System.Drawing.Point(79, 60)
        Me.BGridLookUpEditXnoHodnotenie.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoHodnotenie.Name = "BGridLookUpEditXnoHodnotenie"
        Me.BGridLookUpEditXnoHodnotenie.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoHodnotenie.NoUpAndDown = False
        Me.BGridLookUpEditXnoHodnotenie.ParentObject = Nothing
        Me.BGridLookUpEditXnoHodnotenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoHodnotenie.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoHodnotenie.Size = New System.Drawing.Size(564, 20)
        Me.BGridLookUpEditXnoHodnotenie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoHodnotenie.TabIndex = 4
        Me.BGridLookUpEditXnoHodnotenie.VypniEditTlacitka = True
        Me.BGridLookUpEditXnoHodnotenie.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoHodnotenie.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(655, 182)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BGridLookUpEditXnoHodnotenie
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(635, 24)
        Me.BLayoutControlItem1.Text = "Hodnotenie"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(55, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(635, 90)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditFaktor
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(635, 24)
        Me.BLayoutControlItem2.Text = "Faktor"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(55, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditSubFaktor
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(635, 24)
        Me.BLayoutControlItem3.Text = "Subfaktor"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(55, 13)
        '
        'EditPamHodnotenieFaktor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(655, 250)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPamHodnotenieFaktor"
        Me.Text = "Úroveň faktoru"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditSubFaktor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditFaktor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoHodnotenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BGridLookUpEditXnoHodnotenie As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditSubFaktor As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditFaktor As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
