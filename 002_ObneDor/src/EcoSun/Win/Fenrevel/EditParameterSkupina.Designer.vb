Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditParameterSkupina
    Inherits Fw.Win._frmEditDetail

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditParameterSkupina))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridParameterPolozka = New ObneDor.Fw.Win.uPanelGrid()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 269)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(5)
        Me.UcStyriEditTlacitka1.MaximumSize = New System.Drawing.Size(0, 54)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(446, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridParameterPolozka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(268, 318, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(446, 245)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridParameterPolozka
        '
        Me.UPanelGridParameterPolozka.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridParameterPolozka.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridParameterPolozka.ChangeColumnsDict = Nothing
        Me.UPanelGridParameterPolozka.DataObjectType = Nothing
        Me.UPanelGridParameterPolozka.DataSource = Nothing
        Me.UPanelGridParameterPolozka.DataTypeCollection = Nothing
        Me.UPanelGridParameterPolozka.DC_Postfix = ""
        Me.UPanelGridParameterPolozka.filteringUIContext = Nothing
        Me.UPanelGridParameterPolozka.FormatColumnsDict = Nothing
        Me.UPanelGridParameterPolozka.GridID = Nothing
        Me.UPanelGridParameterPolozka.GridStatusBar = Nothing
        Me.UPanelGridParameterPolozka.IsLinqDatasource = False
        Me.UPanelGridParameterPolozka.jePrezeraciMod = False
        Me.UPanelGridParameterPolozka.LinqIFSource = Nothing
        Me.UPanelGridParameterPolozka.Location = New System.Drawing.Point(12, 36)
        Me.UPanelGridParameterPolozka.MaSumary = False
        Me.UPanelGridParameterPolozka.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridParameterPolozka.Name = "UPanelGridParameterPolozka"
        Me.UPanelGridParameterPolozka.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridParameterPolozka.NechcemNacitavatPohlady = False
        Me.UPanelGridParameterPolozka.NechcemSpravuFiltrov = False
        Me.UPanelGridParameterPolozka.NedavatMesiacDoTextu = False
        Me.UPanelGridParameterPolozka.NotSaveRestore = False
        Me.UPanelGridParameterPolozka.oAplikaciaData = Nothing
        Me.UPanelGridParameterPolozka.oAplikaciaWin = Nothing
        Me.UPanelGridParameterPolozka.ObdobiePanelu = Nothing
        Me.UPanelGridParameterPolozka.Oid = ""
        Me.UPanelGridParameterPolozka.oStlpceHelper = Nothing
        Me.UPanelGridParameterPolozka.ParentPanel = Nothing
        Me.UPanelGridParameterPolozka.PivotForm = Nothing
        Me.UPanelGridParameterPolozka.PomObjectType = Nothing
        Me.UPanelGridParameterPolozka.PovolDragDropNaPaneli = False
        Me.UPanelGridParameterPolozka.PriamaTlac = False
        Me.UPanelGridParameterPolozka.QuickSearchEnabled = False
        Me.UPanelGridParameterPolozka.RiadkovaEditacia = False
        Me.UPanelGridParameterPolozka.RokVisible = False
        Me.UPanelGridParameterPolozka.SchovavatTooBar = False
        Me.UPanelGridParameterPolozka.SchovavatZalozku = False
        Me.UPanelGridParameterPolozka.Size = New System.Drawing.Size(422, 197)
        Me.UPanelGridParameterPolozka.SpravcaRozlozeni = Nothing
        Me.UPanelGridParameterPolozka.StlpcePostFix = Nothing
        Me.UPanelGridParameterPolozka.StlpcePostFixPivot = Nothing
        Me.UPanelGridParameterPolozka.TabIndex = 24
        Me.UPanelGridParameterPolozka.Uow = Nothing
        Me.UPanelGridParameterPolozka.UseQuickSearch = True
        Me.UPanelGridParameterPolozka.ZakazKopia = False
        Me.UPanelGridParameterPolozka.ZobrazitBarNadpis = True
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(47, 12)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(174, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 23
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItemNazov, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(446, 245)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(213, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(213, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(213, 24)
        Me.BLayoutControlItemNazov.Text = "Názov"
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(30, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridParameterPolozka
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(426, 201)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EditParameterSkupina
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(446, 313)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "EditParameterSkupina"
        Me.Text = "Skupina parametrov"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemNazov As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridParameterPolozka As Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
