Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parOasisZakaznickaUprava
    Inherits _parEcoSun
    'Na uvolňovanie prostriedkov používa formulár Dispose (prepíše Dispose z Form)
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje Návrhár formulárov systému Windows
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RepositoryItemSkladySynchronizacieAZ As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents PropertyDescriptionControlGlobal As DevExpress.XtraVerticalGrid.PropertyDescriptionControl
    Friend WithEvents BPropertyGridControlGlobal As bPropertyGridControl
    Friend WithEvents layControlGlobal As bLayoutControlItem
    Friend WithEvents layDescriptionGlobal As bLayoutControlItem
    Friend WithEvents BPropertyGridControlUzivatel As bPropertyGridControl
    Friend WithEvents layControlUzivatel As bLayoutControlItem
    Friend WithEvents PropertyDescriptionControlUzivatel As DevExpress.XtraVerticalGrid.PropertyDescriptionControl
    Friend WithEvents layDescriptionUzivatel As bLayoutControlItem
    Friend WithEvents PropertyDescriptionControlEcosunPocitac As DevExpress.XtraVerticalGrid.PropertyDescriptionControl
    Friend WithEvents BPropertyGridControlEcosunPocitac As bPropertyGridControl
    Friend WithEvents layControlEcosunPocitac As bLayoutControlItem
    Friend WithEvents layDescriptionEcosunPocitac As bLayoutControlItem

    'POZNÁMKA: Nasledovná procedúra je vyžadovaná
    'Dá sa upraviť pomocou Návrhára formulárov systému Windows.  
    'Neupravovať v editore zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasisZakaznickaUprava))
        BLayoutControl1 = New bLayoutControl()
        PropertyDescriptionControlEcosunPocitac = New DevExpress.XtraVerticalGrid.PropertyDescriptionControl()
        BPropertyGridControlEcosunPocitac = New bPropertyGridControl()
        PropertyDescriptionControlUzivatel = New DevExpress.XtraVerticalGrid.PropertyDescriptionControl()
        BPropertyGridControlUzivatel = New bPropertyGridControl()
        PropertyDescriptionControlGlobal = New DevExpress.XtraVerticalGrid.PropertyDescriptionControl()
        BPropertyGridControlGlobal = New bPropertyGridControl()
        RepositoryItemSkladySynchronizacieAZ = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Root = New bLayoutControlGroup()
        layControlGlobal = New bLayoutControlItem()
        layControlUzivatel = New bLayoutControlItem()
        layDescriptionGlobal = New bLayoutControlItem()
        layDescriptionUzivatel = New bLayoutControlItem()
        layControlEcosunPocitac = New bLayoutControlItem()
        layDescriptionEcosunPocitac = New bLayoutControlItem()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(BPropertyGridControlEcosunPocitac, ComponentModel.ISupportInitialize).BeginInit()
        CType(BPropertyGridControlUzivatel, ComponentModel.ISupportInitialize).BeginInit()
        CType(BPropertyGridControlGlobal, ComponentModel.ISupportInitialize).BeginInit()
        CType(Root, ComponentModel.ISupportInitialize).BeginInit()
        CType(layControlGlobal, ComponentModel.ISupportInitialize).BeginInit()
        CType(layControlUzivatel, ComponentModel.ISupportInitialize).BeginInit()
        CType(layDescriptionGlobal, ComponentModel.ISupportInitialize).BeginInit()
        CType(layDescriptionUzivatel, ComponentModel.ISupportInitialize).BeginInit()
        CType(layControlEcosunPocitac, ComponentModel.ISupportInitialize).BeginInit()
        CType(layDescriptionEcosunPocitac, ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryItemSkladySynchronizacieAZ, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(PropertyDescriptionControlEcosunPocitac)
        BLayoutControl1.Controls.Add(BPropertyGridControlEcosunPocitac)
        BLayoutControl1.Controls.Add(PropertyDescriptionControlUzivatel)
        BLayoutControl1.Controls.Add(BPropertyGridControlUzivatel)
        BLayoutControl1.Controls.Add(PropertyDescriptionControlGlobal)
        BLayoutControl1.Controls.Add(BPropertyGridControlGlobal)
        resources.ApplyResources(BLayoutControl1, "BLayoutControl1")
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(1282, 242, 250, 350)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        BLayoutControl1.Root = Root
        ' 
        ' PropertyDescriptionControlEcosunPocitac
        ' 
        resources.ApplyResources(PropertyDescriptionControlEcosunPocitac, "PropertyDescriptionControlEcosunPocitac")
        PropertyDescriptionControlEcosunPocitac.Name = "PropertyDescriptionControlEcosunPocitac"
        PropertyDescriptionControlEcosunPocitac.StyleController = BLayoutControl1
        PropertyDescriptionControlEcosunPocitac.TabStop = False
        ' 
        ' BPropertyGridControlEcosunPocitac
        ' 
        BPropertyGridControlEcosunPocitac.Cursor = Cursors.Default
        resources.ApplyResources(BPropertyGridControlEcosunPocitac, "BPropertyGridControlEcosunPocitac")
        BPropertyGridControlEcosunPocitac.Name = "BPropertyGridControlEcosunPocitac"
        BPropertyGridControlEcosunPocitac.OptionsView.AllowReadOnlyRowAppearance = DevExpress.Utils.DefaultBoolean.True
        ' 
        ' PropertyDescriptionControlUzivatel
        ' 
        resources.ApplyResources(PropertyDescriptionControlUzivatel, "PropertyDescriptionControlUzivatel")
        PropertyDescriptionControlUzivatel.Name = "PropertyDescriptionControlUzivatel"
        PropertyDescriptionControlUzivatel.StyleController = BLayoutControl1
        PropertyDescriptionControlUzivatel.TabStop = False
        ' 
        ' BPropertyGridControlUzivatel
        ' 
        BPropertyGridControlUzivatel.Cursor = Cursors.Default
        resources.ApplyResources(BPropertyGridControlUzivatel, "BPropertyGridControlUzivatel")
        BPropertyGridControlUzivatel.Name = "BPropertyGridControlUzivatel"
        BPropertyGridControlUzivatel.OptionsView.AllowReadOnlyRowAppearance = DevExpress.Utils.DefaultBoolean.True
        ' 
        ' PropertyDescriptionControlGlobal
        ' 
        resources.ApplyResources(PropertyDescriptionControlGlobal, "PropertyDescriptionControlGlobal")
        PropertyDescriptionControlGlobal.Name = "PropertyDescriptionControlGlobal"
        PropertyDescriptionControlGlobal.StyleController = BLayoutControl1
        PropertyDescriptionControlGlobal.TabStop = False
        ' 
        ' BPropertyGridControlGlobal
        ' 
        BPropertyGridControlGlobal.Cursor = Cursors.Default
        resources.ApplyResources(BPropertyGridControlGlobal, "BPropertyGridControlGlobal")
        BPropertyGridControlGlobal.Name = "BPropertyGridControlGlobal"
        BPropertyGridControlGlobal.OptionsView.AllowReadOnlyRowAppearance = DevExpress.Utils.DefaultBoolean.True
        ' 
        ' RepositoryItemSkladySynchronizacieAZ
        ' 
        RepositoryItemSkladySynchronizacieAZ.Name = "RepositoryItemSkladySynchronizacieAZ"
        RepositoryItemSkladySynchronizacieAZ.SeparatorChar = ";"c
        BPropertyGridControlGlobal.RepositoryItems.Add(RepositoryItemSkladySynchronizacieAZ)
        ' 
        ' Root
        ' 
        resources.ApplyResources(Root, "Root")
        Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Root.GroupBordersVisible = False
        Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {layControlGlobal, layControlUzivatel, layDescriptionGlobal, layDescriptionUzivatel, layControlEcosunPocitac, layDescriptionEcosunPocitac})
        Root.Name = "Root"
        Root.OptionsItemText.TextToControlDistance = 5
        Root.Size = New Size(626, 822)
        Root.TextVisible = False
        ' 
        ' layControlGlobal
        ' 
        layControlGlobal.Control = BPropertyGridControlGlobal
        resources.ApplyResources(layControlGlobal, "layControlGlobal")
        layControlGlobal.Location = New Point(0, 0)
        layControlGlobal.Name = "layControlGlobal"
        layControlGlobal.Size = New Size(626, 221)
        layControlGlobal.TextSize = New Size(0, 0)
        layControlGlobal.TextVisible = False
        ' 
        ' layControlUzivatel
        ' 
        layControlUzivatel.Control = BPropertyGridControlUzivatel
        layControlUzivatel.Location = New Point(0, 281)
        layControlUzivatel.Name = "layControlUzivatel"
        layControlUzivatel.Size = New Size(626, 205)
        layControlUzivatel.TextSize = New Size(0, 0)
        layControlUzivatel.TextVisible = False
        ' 
        ' layDescriptionGlobal
        ' 
        layDescriptionGlobal.Control = PropertyDescriptionControlGlobal
        resources.ApplyResources(layDescriptionGlobal, "layDescriptionGlobal")
        layDescriptionGlobal.Location = New Point(0, 221)
        layDescriptionGlobal.MaxSize = New Size(0, 60)
        layDescriptionGlobal.MinSize = New Size(110, 60)
        layDescriptionGlobal.Name = "layDescriptionGlobal"
        layDescriptionGlobal.Size = New Size(626, 60)
        layDescriptionGlobal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        layDescriptionGlobal.TextSize = New Size(0, 0)
        layDescriptionGlobal.TextVisible = False
        ' 
        ' layDescriptionUzivatel
        ' 
        layDescriptionUzivatel.Control = PropertyDescriptionControlUzivatel
        layDescriptionUzivatel.Location = New Point(0, 486)
        layDescriptionUzivatel.MaxSize = New Size(0, 60)
        layDescriptionUzivatel.MinSize = New Size(110, 60)
        layDescriptionUzivatel.Name = "layDescriptionUzivatel"
        layDescriptionUzivatel.Size = New Size(626, 60)
        layDescriptionUzivatel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        layDescriptionUzivatel.TextSize = New Size(0, 0)
        layDescriptionUzivatel.TextVisible = False
        ' 
        ' layControlEcosunPocitac
        ' 
        layControlEcosunPocitac.Control = BPropertyGridControlEcosunPocitac
        layControlEcosunPocitac.Location = New Point(0, 546)
        layControlEcosunPocitac.Name = "layControlEcosunPocitac"
        layControlEcosunPocitac.Size = New Size(626, 212)
        layControlEcosunPocitac.TextSize = New Size(0, 0)
        layControlEcosunPocitac.TextVisible = False
        ' 
        ' layDescriptionEcosunPocitac
        ' 
        layDescriptionEcosunPocitac.Control = PropertyDescriptionControlEcosunPocitac
        layDescriptionEcosunPocitac.Location = New Point(0, 758)
        layDescriptionEcosunPocitac.Name = "layDescriptionEcosunPocitac"
        layDescriptionEcosunPocitac.Size = New Size(626, 64)
        layDescriptionEcosunPocitac.TextSize = New Size(0, 0)
        layDescriptionEcosunPocitac.TextVisible = False
        ' 
        ' parOasisZakaznickaUprava
        ' 
        resources.ApplyResources(Me, "$this")
        Controls.Add(BLayoutControl1)
        Name = "parOasisZakaznickaUprava"
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(BPropertyGridControlEcosunPocitac, ComponentModel.ISupportInitialize).EndInit()
        CType(BPropertyGridControlUzivatel, ComponentModel.ISupportInitialize).EndInit()
        CType(BPropertyGridControlGlobal, ComponentModel.ISupportInitialize).EndInit()
        CType(Root, ComponentModel.ISupportInitialize).EndInit()
        CType(layControlGlobal, ComponentModel.ISupportInitialize).EndInit()
        CType(layControlUzivatel, ComponentModel.ISupportInitialize).EndInit()
        CType(layDescriptionGlobal, ComponentModel.ISupportInitialize).EndInit()
        CType(layDescriptionUzivatel, ComponentModel.ISupportInitialize).EndInit()
        CType(layControlEcosunPocitac, ComponentModel.ISupportInitialize).EndInit()
        CType(layDescriptionEcosunPocitac, ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemSkladySynchronizacieAZ, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

End Class
