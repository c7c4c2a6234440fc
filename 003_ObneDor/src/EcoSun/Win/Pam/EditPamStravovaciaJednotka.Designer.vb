Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPamStravovaciaJednotka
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPamStravovaciaJednotka))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSearchLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridViewOrganizacia = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditImportnyKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditAktivna = New ObneDor.Fw.Win.bCheckEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutImportnyKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutAktivna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditImportnyKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAktivna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutImportnyKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutAktivna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 232)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(720, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditImportnyKod)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAktivna)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(720, 176)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSearchLookUpEditOrganizacia
        '
        Me.BSearchLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditOrganizacia.EnterIndex = 0
        Me.BSearchLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditOrganizacia.EnterStop = False
        Me.BSearchLookUpEditOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditOrganizacia.Location = New System.Drawing.Point(142, 12)
        Me.BSearchLookUpEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditOrganizacia.Name = "BSearchLookUpEditOrganizacia"
        Me.BSearchLookUpEditOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditOrganizacia.Properties.PopupView = Me.GridViewOrganizacia
        Me.BSearchLookUpEditOrganizacia.Size = New System.Drawing.Size(566, 20)
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditOrganizacia.TabIndex = 4
        Me.BSearchLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'GridViewOrganizacia
        '
        Me.GridViewOrganizacia.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewOrganizacia.Name = "GridViewOrganizacia"
        Me.GridViewOrganizacia.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewOrganizacia.OptionsView.ShowGroupPanel = False
        '
        'BTextEditImportnyKod
        '
        Me.BTextEditImportnyKod.EnterIndex = 0
        Me.BTextEditImportnyKod.EnterStop = False
        Me.BTextEditImportnyKod.HodnotaAutomatickyPamatat = False
        Me.BTextEditImportnyKod.Location = New System.Drawing.Point(142, 36)
        Me.BTextEditImportnyKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditImportnyKod.Name = "BTextEditImportnyKod"
        Me.BTextEditImportnyKod.NoUpAndDown = True
        Me.BTextEditImportnyKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditImportnyKod.Size = New System.Drawing.Size(566, 20)
        Me.BTextEditImportnyKod.StyleController = Me.BLayoutControl1
        Me.BTextEditImportnyKod.TabIndex = 5
        '
        'BCheckEditAktivna
        '
        Me.BCheckEditAktivna.EnterIndex = 0
        Me.BCheckEditAktivna.EnterStop = False
        Me.BCheckEditAktivna.HodnotaAutomatickyPamatat = False
        Me.BCheckEditAktivna.Location = New System.Drawing.Point(12, 60)
        Me.BCheckEditAktivna.MenuManager = Me.BarManagerEdit
        Me.BCheckEditAktivna.Name = "BCheckEditAktivna"
        Me.BCheckEditAktivna.Properties.Caption = "Aktívna"
        Me.BCheckEditAktivna.Size = New System.Drawing.Size(696, 20)
        Me.BCheckEditAktivna.StyleController = Me.BLayoutControl1
        Me.BCheckEditAktivna.TabIndex = 6
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutOrganizacia, Me.LayoutImportnyKod, Me.LayoutAktivna, Me.EmptySpaceItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(720, 176)
        Me.Root.TextVisible = False
        '
        'LayoutOrganizacia
        '
        Me.LayoutOrganizacia.Control = Me.BSearchLookUpEditOrganizacia
        Me.LayoutOrganizacia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutOrganizacia.Name = "LayoutOrganizacia"
        Me.LayoutOrganizacia.Size = New System.Drawing.Size(700, 24)
        Me.LayoutOrganizacia.Text = "Organizácia"
        Me.LayoutOrganizacia.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutImportnyKod
        '
        Me.LayoutImportnyKod.Control = Me.BTextEditImportnyKod
        Me.LayoutImportnyKod.Location = New System.Drawing.Point(0, 24)
        Me.LayoutImportnyKod.Name = "LayoutImportnyKod"
        Me.LayoutImportnyKod.Size = New System.Drawing.Size(700, 24)
        Me.LayoutImportnyKod.Text = "Identifikátor dodávateľa"
        Me.LayoutImportnyKod.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutAktivna
        '
        Me.LayoutAktivna.Control = Me.BCheckEditAktivna
        Me.LayoutAktivna.Location = New System.Drawing.Point(0, 48)
        Me.LayoutAktivna.Name = "LayoutAktivna"
        Me.LayoutAktivna.Size = New System.Drawing.Size(700, 24)
        Me.LayoutAktivna.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(700, 84)
        '
        'EditPamStravovaciaJednotka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(720, 276)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPamStravovaciaJednotka"
        Me.Text = "Stravovacia jednota"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditImportnyKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAktivna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutImportnyKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutAktivna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BSearchLookUpEditOrganizacia As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridViewOrganizacia As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditImportnyKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCheckEditAktivna As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutOrganizacia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutImportnyKod As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutAktivna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
