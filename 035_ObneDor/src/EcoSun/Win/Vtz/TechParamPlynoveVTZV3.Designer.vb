Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TechParamPlynoveVTZV3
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
        Me.BLayoutControlTechParamElektrickeVTZ = New ObneDor.Fw.Win.bLayoutControl()
        Me.SubFormPodrobnosti1 = New ObneDor.SelneRix.Win.Vtz.subFormPodrobnostiV3()
        Me.SubFormCena1 = New ObneDor.EcoSun.Win.Vtz.subFormCena()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPodrobnosti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TechParamPlynoveVTZ1 = New ObneDor.EcoSun.Win.Vtz.TechParamPlynoveVTZpV3()
        Me.UPanelGridTechnickeParametre1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridTechnickeParametreV3()
        Me.LayoutControlItemPlynoveParametre = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTechnickeParametreGrid = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlTechParamElektrickeVTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlTechParamElektrickeVTZ.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPlynoveParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTechnickeParametreGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlTechParamElektrickeVTZ
        '
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.SubFormPodrobnosti1)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.TechParamPlynoveVTZ1)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.SubFormCena1)
        Me.BLayoutControlTechParamElektrickeVTZ.Controls.Add(Me.UPanelGridTechnickeParametre1)
        Me.BLayoutControlTechParamElektrickeVTZ.Dock = System.Windows.Forms.DockStyle.Top
        Me.BLayoutControlTechParamElektrickeVTZ.Location = New System.Drawing.Point(10, 10)
        Me.BLayoutControlTechParamElektrickeVTZ.Name = "BLayoutControlTechParamElektrickeVTZ"
        Me.BLayoutControlTechParamElektrickeVTZ.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlTechParamElektrickeVTZ.OptionsView.UseSkinIndents = False
        Me.BLayoutControlTechParamElektrickeVTZ.Root = Me.LayoutControlGroup1
        Me.BLayoutControlTechParamElektrickeVTZ.Size = New System.Drawing.Size(780, 750)
        Me.BLayoutControlTechParamElektrickeVTZ.TabIndex = 0
        Me.BLayoutControlTechParamElektrickeVTZ.Text = "BLayoutControl1"
        Me.BLayoutControlTechParamElektrickeVTZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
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
        'SubFormCena1
        '
        Me.SubFormCena1.Location = New System.Drawing.Point(0, 450)
        Me.SubFormCena1.Name = "SubFormCena1"
        Me.SubFormCena1.ParentPanel = Nothing
        Me.SubFormCena1.Size = New System.Drawing.Size(780, 60)
        Me.SubFormCena1.TabIndex = 2
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPodrobnosti, Me.LayoutControlItemPlynoveParametre, Me.LayoutControlItemCena, Me.LayoutControlItemTechnickeParametreGrid})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(780, 750)
        Me.LayoutControlGroup1.TextVisible = False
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
        'TechParamPlynoveVTZ1
        '
        Me.TechParamPlynoveVTZ1.Location = New System.Drawing.Point(0, 150)
        Me.TechParamPlynoveVTZ1.Name = "TechParamPlynoveVTZ1"
        Me.TechParamPlynoveVTZ1.ParentPanel = Nothing
        Me.TechParamPlynoveVTZ1.Size = New System.Drawing.Size(780, 300)
        Me.TechParamPlynoveVTZ1.TabIndex = 1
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
        Me.UPanelGridTechnickeParametre1.GridStatusBar = Fw.Win.GridStatusBarItems.Standard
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
        'LayoutControlItemPlynoveParametre
        '
        Me.LayoutControlItemPlynoveParametre.Control = Me.TechParamPlynoveVTZ1
        Me.LayoutControlItemPlynoveParametre.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItemPlynoveParametre.MaxSize = New System.Drawing.Size(0, 300)
        Me.LayoutControlItemPlynoveParametre.MinSize = New System.Drawing.Size(1, 300)
        Me.LayoutControlItemPlynoveParametre.Name = "LayoutControlItemPlynoveParametre"
        Me.LayoutControlItemPlynoveParametre.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItemPlynoveParametre.Size = New System.Drawing.Size(780, 300)
        Me.LayoutControlItemPlynoveParametre.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemPlynoveParametre.TextVisible = False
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
        'TechParamPlynoveVTZV3
        '
        Me.AutoScroll = True
        Me.Controls.Add(Me.BLayoutControlTechParamElektrickeVTZ)
        Me.Name = "TechParamPlynoveVTZV3"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.Size = New System.Drawing.Size(800, 770)
        CType(Me.BLayoutControlTechParamElektrickeVTZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlTechParamElektrickeVTZ.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPlynoveParametre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTechnickeParametreGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlTechParamElektrickeVTZ As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents SubFormPodrobnosti1 As subFormPodrobnostiV3
    Friend WithEvents TechParamPlynoveVTZ1 As TechParamPlynoveVTZpV3
    Friend WithEvents SubFormCena1 As subFormCena
    Friend WithEvents UPanelGridTechnickeParametre1 As uPanelGridTechnickeParametreV3
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemPodrobnosti As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPlynoveParametre As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemTechnickeParametreGrid As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
