<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPodKategoriaProjektu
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPodKategoriaProjektu))
        Me.LayoutControlKatAktivity = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.UPanelGridChild2 = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridChild1 = New ObneDor.Fw.Win.uPanelGrid()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPodPodKategorie1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPodPodKategorie2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlKatAktivity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlKatAktivity.SuspendLayout()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPodPodKategorie1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPodPodKategorie2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'LayoutControlKatAktivity
        '
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditKod)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BCalcEditCislo)
        Me.LayoutControlKatAktivity.Controls.Add(Me.UPanelGridChild2)
        Me.LayoutControlKatAktivity.Controls.Add(Me.UPanelGridChild1)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditNazov)
        resources.ApplyResources(Me.LayoutControlKatAktivity, "LayoutControlKatAktivity")
        Me.LayoutControlKatAktivity.LayoutVersion = "2"
        Me.LayoutControlKatAktivity.Name = "LayoutControlKatAktivity"
        Me.LayoutControlKatAktivity.Root = Me.LayoutControlGroup1
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterMoveNextControl = True
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKod, "BTextEditKod")
        Me.BTextEditKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditKod.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKod.StyleController = Me.LayoutControlKatAktivity
        '
        'BCalcEditCislo
        '
        Me.BCalcEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCislo, "BCalcEditCislo")
        Me.BCalcEditCislo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCislo.Name = "BCalcEditCislo"
        Me.BCalcEditCislo.NezobrazovatNulu = False
        Me.BCalcEditCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCislo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCislo.StyleController = Me.LayoutControlKatAktivity
        Me.BCalcEditCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'UPanelGridChild2
        '
        Me.UPanelGridChild2.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridChild2.DataSource = Nothing
        Me.UPanelGridChild2.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridChild2, "UPanelGridChild2")
        Me.UPanelGridChild2.Name = "UPanelGridChild2"
        Me.UPanelGridChild2.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridChild2.NechcemNacitavatPohlady = False
        Me.UPanelGridChild2.NechcemSpravuFiltrov = False
        Me.UPanelGridChild2.NotSaveRestore = False
        Me.UPanelGridChild2.oAplikaciaData = Nothing
        Me.UPanelGridChild2.oAplikaciaWin = Nothing
        Me.UPanelGridChild2.PivotForm = Nothing
        Me.UPanelGridChild2.PovolDragDropNaPaneli = False
        Me.UPanelGridChild2.RiadkovaEditacia = False
        Me.UPanelGridChild2.RokVisible = False
        Me.UPanelGridChild2.SchovavatTooBar = False
        Me.UPanelGridChild2.SchovavatZalozku = False
        Me.UPanelGridChild2.Uow = Nothing
        '
        'UPanelGridChild1
        '
        Me.UPanelGridChild1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridChild1.DataSource = Nothing
        Me.UPanelGridChild1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridChild1, "UPanelGridChild1")
        Me.UPanelGridChild1.Name = "UPanelGridChild1"
        Me.UPanelGridChild1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridChild1.NechcemNacitavatPohlady = False
        Me.UPanelGridChild1.NechcemSpravuFiltrov = False
        Me.UPanelGridChild1.NotSaveRestore = False
        Me.UPanelGridChild1.oAplikaciaData = Nothing
        Me.UPanelGridChild1.oAplikaciaWin = Nothing
        Me.UPanelGridChild1.PivotForm = Nothing
        Me.UPanelGridChild1.PovolDragDropNaPaneli = False
        Me.UPanelGridChild1.RiadkovaEditacia = False
        Me.UPanelGridChild1.RokVisible = False
        Me.UPanelGridChild1.SchovavatTooBar = False
        Me.UPanelGridChild1.SchovavatZalozku = False
        Me.UPanelGridChild1.Uow = Nothing
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.StyleController = Me.LayoutControlKatAktivity
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPodPodKategorie1, Me.LayoutControlItemPodPodKategorie2, Me.LayoutControlItemCislo, Me.LayoutControlItemNazov, Me.EmptySpaceItem1, Me.LayoutControlItemKod, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(682, 243)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemPodPodKategorie1
        '
        Me.LayoutControlItemPodPodKategorie1.AllowHotTrack = False
        Me.LayoutControlItemPodPodKategorie1.Control = Me.UPanelGridChild1
        resources.ApplyResources(Me.LayoutControlItemPodPodKategorie1, "LayoutControlItemPodPodKategorie1")
        Me.LayoutControlItemPodPodKategorie1.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItemPodPodKategorie1.Name = "LayoutControlItemPodPodKategorie1"
        Me.LayoutControlItemPodPodKategorie1.Size = New System.Drawing.Size(331, 165)
        Me.LayoutControlItemPodPodKategorie1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemPodPodKategorie1.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItemPodPodKategorie2
        '
        Me.LayoutControlItemPodPodKategorie2.Control = Me.UPanelGridChild2
        resources.ApplyResources(Me.LayoutControlItemPodPodKategorie2, "LayoutControlItemPodPodKategorie2")
        Me.LayoutControlItemPodPodKategorie2.Location = New System.Drawing.Point(331, 58)
        Me.LayoutControlItemPodPodKategorie2.Name = "LayoutControlItemPodPodKategorie2"
        Me.LayoutControlItemPodPodKategorie2.Size = New System.Drawing.Size(331, 165)
        Me.LayoutControlItemPodPodKategorie2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemPodPodKategorie2.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItemCislo
        '
        Me.LayoutControlItemCislo.Control = Me.BCalcEditCislo
        resources.ApplyResources(Me.LayoutControlItemCislo, "LayoutControlItemCislo")
        Me.LayoutControlItemCislo.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemCislo.Name = "LayoutControlItemCislo"
        Me.LayoutControlItemCislo.Size = New System.Drawing.Size(187, 24)
        Me.LayoutControlItemCislo.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItemNazov
        '
        Me.LayoutControlItemNazov.AllowHotTrack = False
        Me.LayoutControlItemNazov.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItemNazov, "LayoutControlItemNazov")
        Me.LayoutControlItemNazov.Location = New System.Drawing.Point(187, 24)
        Me.LayoutControlItemNazov.Name = "LayoutControlItemNazov"
        Me.LayoutControlItemNazov.Size = New System.Drawing.Size(475, 24)
        Me.LayoutControlItemNazov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemNazov.TextSize = New System.Drawing.Size(30, 13)
        Me.LayoutControlItemNazov.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(187, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(475, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemKod
        '
        Me.LayoutControlItemKod.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItemKod, "LayoutControlItemKod")
        Me.LayoutControlItemKod.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemKod.Name = "LayoutControlItemKod"
        Me.LayoutControlItemKod.Size = New System.Drawing.Size(187, 24)
        Me.LayoutControlItemKod.TextSize = New System.Drawing.Size(91, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(662, 10)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditPodKategoriaProjektu
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.LayoutControlKatAktivity)
        Me.Name = "EditPodKategoriaProjektu"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.LayoutControlKatAktivity, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlKatAktivity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlKatAktivity.ResumeLayout(False)
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPodPodKategorie1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPodPodKategorie2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlKatAktivity As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemNazov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridChild1 As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItemPodPodKategorie1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridChild2 As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItemPodPodKategorie2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCislo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemKod As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
