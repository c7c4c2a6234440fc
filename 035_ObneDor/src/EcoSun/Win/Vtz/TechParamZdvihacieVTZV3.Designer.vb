Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TechParamZdvihacieVTZV3
    Inherits ObneDor.Fw.Win.bPanelData

    'UserControl overrides dispose to clean up the component list.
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
        Me.BLayoutControlTechParamZdvihacieVTZ = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SubFormPodrobnosti1 = New ObneDor.SelneRix.Win.Vtz.subFormPodrobnostiV3()
        Me.TechParamZdvihacieVTZ1 = New ObneDor.EcoSun.Win.Vtz.TechParamZdvihacieVTZParV3()
        Me.SubFormCena1 = New ObneDor.EcoSun.Win.Vtz.subFormCena()
        Me.UPanelGridTechnickeParametre1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridTechnickeParametreV3()
        Me.LayoutControlItemPodrobnosti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZdvihacieParametre = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTechnickeParametreGrid = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlTechParamZdvihacieVTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlTechParamZdvihacieVTZ.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZdvihacieParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTechnickeParametreGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlTechParamZdvihacieVTZ
        '
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.SubFormPodrobnosti1)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.TechParamZdvihacieVTZ1)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.SubFormCena1)
        Me.BLayoutControlTechParamZdvihacieVTZ.Controls.Add(Me.UPanelGridTechnickeParametre1)
        Me.BLayoutControlTechParamZdvihacieVTZ.Dock = System.Windows.Forms.DockStyle.Top
        Me.BLayoutControlTechParamZdvihacieVTZ.Location = New System.Drawing.Point(10, 10)
        Me.BLayoutControlTechParamZdvihacieVTZ.Name = "BLayoutControlTechParamZdvihacieVTZ"
        Me.BLayoutControlTechParamZdvihacieVTZ.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlTechParamZdvihacieVTZ.OptionsView.UseSkinIndents = False
        Me.BLayoutControlTechParamZdvihacieVTZ.Root = Me.LayoutControlGroup1
        Me.BLayoutControlTechParamZdvihacieVTZ.Size = New System.Drawing.Size(780, 750)
        Me.BLayoutControlTechParamZdvihacieVTZ.TabIndex = 0
        Me.BLayoutControlTechParamZdvihacieVTZ.Text = "BLayoutControlTechParamZdvihacieVTZ"
        Me.BLayoutControlTechParamZdvihacieVTZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPodrobnosti, Me.LayoutControlItemZdvihacieParametre, Me.LayoutControlItemCena, Me.LayoutControlItemTechnickeParametreGrid})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(780, 750)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SubFormPodrobnosti1
        '
        Me.SubFormPodrobnosti1.Location = New System.Drawing.Point(0, 0)
        Me.SubFormPodrobnosti1.Name = "SubFormPodrobnosti1"
        Me.SubFormPodrobnosti1.Padding = New System.Windows.Forms.Padding(10)
        Me.SubFormPodrobnosti1.ParentPanel = Nothing
        Me.SubFormPodrobnosti1.Size = New System.Drawing.Size(780, 150)
        Me.SubFormPodrobnosti1.TabIndex = 0
        '
        'TechParamZdvihacieVTZ1
        '
        Me.TechParamZdvihacieVTZ1.Location = New System.Drawing.Point(0, 150)
        Me.TechParamZdvihacieVTZ1.Name = "TechParamZdvihacieVTZ1"
        Me.TechParamZdvihacieVTZ1.ParentPanel = Nothing
        Me.TechParamZdvihacieVTZ1.Size = New System.Drawing.Size(780, 300)
        Me.TechParamZdvihacieVTZ1.TabIndex = 1
        '
        'SubFormCena1
        '
        Me.SubFormCena1.Location = New System.Drawing.Point(0, 450)
        Me.SubFormCena1.Name = "SubFormCena1"
        Me.SubFormCena1.ParentPanel = Nothing
        Me.SubFormCena1.Size = New System.Drawing.Size(780, 60)
        Me.SubFormCena1.TabIndex = 2
        '
        'UPanelGridTechnickeParametre1
        '
        Me.UPanelGridTechnickeParametre1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridTechnickeParametre1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridTechnickeParametre1.ChangeColumnsDict = Nothing
        Me.UPanelGridTechnickeParametre1.DataObjectType = Nothing
        Me.UPanelGridTechnickeParametre1.DataSource = Nothing
        Me.UPanelGridTechnickeParametre1.DataTypeCollection = Nothing
        Me.UPanelGridTechnickeParametre1.DC_Postfix = ""
        Me.UPanelGridTechnickeParametre1.ExportImport = False
        Me.UPanelGridTechnickeParametre1.filteringUIContext = Nothing
        Me.UPanelGridTechnickeParametre1.FormatColumnsDict = Nothing
        Me.UPanelGridTechnickeParametre1.GridID = Nothing
        Me.UPanelGridTechnickeParametre1.GridStatusBar = 0
        Me.UPanelGridTechnickeParametre1.IsLinqDatasource = False
        Me.UPanelGridTechnickeParametre1.jePrezeraciMod = False
        Me.UPanelGridTechnickeParametre1.KontrolovatChybneSumare = False
        Me.UPanelGridTechnickeParametre1.LinqIFSource = Nothing
        Me.UPanelGridTechnickeParametre1.Location = New System.Drawing.Point(0, 510)
        Me.UPanelGridTechnickeParametre1.MaSumary = False
        Me.UPanelGridTechnickeParametre1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridTechnickeParametre1.Name = "UPanelGridTechnickeParametre1"
        Me.UPanelGridTechnickeParametre1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridTechnickeParametre1.NechcemNacitavatPohlady = False
        Me.UPanelGridTechnickeParametre1.NechcemSpravuFiltrov = False
        Me.UPanelGridTechnickeParametre1.NedavatMesiacDoTextu = False
        Me.UPanelGridTechnickeParametre1.NotSaveRestore = False
        Me.UPanelGridTechnickeParametre1.oAplikaciaData = Nothing
        Me.UPanelGridTechnickeParametre1.oAplikaciaWin = Nothing
        Me.UPanelGridTechnickeParametre1.ObdobiePanelu = Nothing
        Me.UPanelGridTechnickeParametre1.Oid = ""
        Me.UPanelGridTechnickeParametre1.oStlpceHelper = Nothing
        Me.UPanelGridTechnickeParametre1.ParentPanel = Nothing
        Me.UPanelGridTechnickeParametre1.PivotForm = Nothing
        Me.UPanelGridTechnickeParametre1.PomObjectType = Nothing
        Me.UPanelGridTechnickeParametre1.PovolDragDropNaPaneli = False
        Me.UPanelGridTechnickeParametre1.PriamaTlac = False
        Me.UPanelGridTechnickeParametre1.QuickSearchEnabled = False
        Me.UPanelGridTechnickeParametre1.RiadkovaEditacia = False
        Me.UPanelGridTechnickeParametre1.RokVisible = False
        Me.UPanelGridTechnickeParametre1.SchovavatTooBar = False
        Me.UPanelGridTechnickeParametre1.SchovavatZalozku = False
        Me.UPanelGridTechnickeParametre1.Size = New System.Drawing.Size(780, 240)
        Me.UPanelGridTechnickeParametre1.SpravcaRozlozeni = Nothing
        Me.UPanelGridTechnickeParametre1.StlpcePostFix = Nothing
        Me.UPanelGridTechnickeParametre1.StlpcePostFixPivot = Nothing
        Me.UPanelGridTechnickeParametre1.TabIndex = 3
        Me.UPanelGridTechnickeParametre1.Uow = Nothing
        Me.UPanelGridTechnickeParametre1.UseQuickSearch = True
        Me.UPanelGridTechnickeParametre1.ZakazKopia = False
        Me.UPanelGridTechnickeParametre1.ZobrazitBarNadpis = True
        '
        'LayoutControlItemPodrobnosti
        '
        Me.LayoutControlItemPodrobnosti.Control = Me.SubFormPodrobnosti1
        Me.LayoutControlItemPodrobnosti.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPodrobnosti.MaxSize = New System.Drawing.Size(0, 150)
        Me.LayoutControlItemPodrobnosti.MinSize = New System.Drawing.Size(1, 150)
        Me.LayoutControlItemPodrobnosti.Name = "LayoutControlItemPodrobnosti"
        Me.LayoutControlItemPodrobnosti.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItemPodrobnosti.Size = New System.Drawing.Size(780, 150)
        Me.LayoutControlItemPodrobnosti.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemPodrobnosti.TextVisible = False
        '
        'LayoutControlItemZdvihacieParametre
        '
        Me.LayoutControlItemZdvihacieParametre.Control = Me.TechParamZdvihacieVTZ1
        Me.LayoutControlItemZdvihacieParametre.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItemZdvihacieParametre.MaxSize = New System.Drawing.Size(0, 300)
        Me.LayoutControlItemZdvihacieParametre.MinSize = New System.Drawing.Size(1, 300)
        Me.LayoutControlItemZdvihacieParametre.Name = "LayoutControlItemZdvihacieParametre"
        Me.LayoutControlItemZdvihacieParametre.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItemZdvihacieParametre.Size = New System.Drawing.Size(780, 300)
        Me.LayoutControlItemZdvihacieParametre.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemZdvihacieParametre.TextVisible = False
        '
        'LayoutControlItemCena
        '
        Me.LayoutControlItemCena.Control = Me.SubFormCena1
        Me.LayoutControlItemCena.Location = New System.Drawing.Point(0, 450)
        Me.LayoutControlItemCena.MaxSize = New System.Drawing.Size(0, 60)
        Me.LayoutControlItemCena.MinSize = New System.Drawing.Size(1, 60)
        Me.LayoutControlItemCena.Name = "LayoutControlItemCena"
        Me.LayoutControlItemCena.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItemCena.Size = New System.Drawing.Size(780, 60)
        Me.LayoutControlItemCena.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemCena.TextVisible = False
        '
        'LayoutControlItemTechnickeParametreGrid
        '
        Me.LayoutControlItemTechnickeParametreGrid.Control = Me.UPanelGridTechnickeParametre1
        Me.LayoutControlItemTechnickeParametreGrid.Location = New System.Drawing.Point(0, 510)
        Me.LayoutControlItemTechnickeParametreGrid.Name = "LayoutControlItemTechnickeParametreGrid"
        Me.LayoutControlItemTechnickeParametreGrid.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItemTechnickeParametreGrid.Size = New System.Drawing.Size(780, 240)
        Me.LayoutControlItemTechnickeParametreGrid.TextVisible = False
        '
        'TechParamZdvihacieVTZV3
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.BLayoutControlTechParamZdvihacieVTZ)
        Me.Name = "TechParamZdvihacieVTZV3"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.Size = New System.Drawing.Size(800, 770)
        CType(Me.BLayoutControlTechParamZdvihacieVTZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlTechParamZdvihacieVTZ.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZdvihacieParametre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTechnickeParametreGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlTechParamZdvihacieVTZ As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents SubFormPodrobnosti1 As ObneDor.SelneRix.Win.Vtz.subFormPodrobnostiV3
    Friend WithEvents TechParamZdvihacieVTZ1 As ObneDor.EcoSun.Win.Vtz.TechParamZdvihacieVTZParV3
    Friend WithEvents SubFormCena1 As ObneDor.EcoSun.Win.Vtz.subFormCena
    Friend WithEvents UPanelGridTechnickeParametre1 As ObneDor.EcoSun.Win.Vtz.uPanelGridTechnickeParametreV3
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemPodrobnosti As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZdvihacieParametre As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemTechnickeParametreGrid As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
