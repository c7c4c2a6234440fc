Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViewPrijmy
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridViewOdmeny1 = New ObneDor.EcoSun.Win.Pam.uPanelGridViewOdmeny()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridViewOdmeny1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(746, 448)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.Location = New System.Drawing.Point(547, 421)
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.Size = New System.Drawing.Size(194, 22)
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonKoniec.TabIndex = 5
        Me.BSimpleButtonKoniec.Text = "&Koniec"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(746, 448)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 416)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(542, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonKoniec
        Me.LayoutControlItem2.Location = New System.Drawing.Point(542, 416)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(204, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'UPanelGridViewOdmeny1
        '
        Me.UPanelGridViewOdmeny1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridViewOdmeny1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridViewOdmeny1.ChangeColumnsDict = Nothing
        Me.UPanelGridViewOdmeny1.DataObjectType = Nothing
        Me.UPanelGridViewOdmeny1.DataSource = Nothing
        Me.UPanelGridViewOdmeny1.DataTypeCollection = Nothing
        Me.UPanelGridViewOdmeny1.DC_Postfix = ""
        Me.UPanelGridViewOdmeny1.filteringUIContext = Nothing
        Me.UPanelGridViewOdmeny1.FormatColumnsDict = Nothing
        Me.UPanelGridViewOdmeny1.GridID = Nothing
        Me.UPanelGridViewOdmeny1.GridStatusBar = 0
        Me.UPanelGridViewOdmeny1.IsLinqDatasource = False
        Me.UPanelGridViewOdmeny1.jePrezeraciMod = False
        Me.UPanelGridViewOdmeny1.LinqIFSource = Nothing
        Me.UPanelGridViewOdmeny1.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridViewOdmeny1.MaSumary = False
        Me.UPanelGridViewOdmeny1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridViewOdmeny1.Name = "UPanelGridViewOdmeny1"
        Me.UPanelGridViewOdmeny1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridViewOdmeny1.NechcemNacitavatPohlady = False
        Me.UPanelGridViewOdmeny1.NechcemSpravuFiltrov = False
        Me.UPanelGridViewOdmeny1.NotSaveRestore = False
        Me.UPanelGridViewOdmeny1.oAplikaciaData = Nothing
        Me.UPanelGridViewOdmeny1.oAplikaciaWin = Nothing
        Me.UPanelGridViewOdmeny1.ObdobiePanelu = Nothing
        Me.UPanelGridViewOdmeny1.Oid = ""
        Me.UPanelGridViewOdmeny1.ParentPanel = Nothing
        Me.UPanelGridViewOdmeny1.PivotForm = Nothing
        Me.UPanelGridViewOdmeny1.PovolDragDropNaPaneli = False
        Me.UPanelGridViewOdmeny1.PriamaTlac = False
        Me.UPanelGridViewOdmeny1.QuickSearchEnabled = False
        Me.UPanelGridViewOdmeny1.RiadkovaEditacia = False
        Me.UPanelGridViewOdmeny1.RokVisible = False
        Me.UPanelGridViewOdmeny1.SchovavatTooBar = False
        Me.UPanelGridViewOdmeny1.SchovavatZalozku = False
        Me.UPanelGridViewOdmeny1.Size = New System.Drawing.Size(736, 406)
        Me.UPanelGridViewOdmeny1.SpravcaRozlozeni = Nothing
        Me.UPanelGridViewOdmeny1.StlpcePostFix = Nothing
        Me.UPanelGridViewOdmeny1.StlpcePostFixPivot = Nothing
        Me.UPanelGridViewOdmeny1.TabIndex = 6
        Me.UPanelGridViewOdmeny1.Uow = Nothing
        Me.UPanelGridViewOdmeny1.UseQuickSearch = True
        Me.UPanelGridViewOdmeny1.ZakazKopia = False
        Me.UPanelGridViewOdmeny1.ZobrazitBarNadpis = True
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridViewOdmeny1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(746, 416)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'ViewPrijmy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(746, 448)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "ViewPrijmy"
        Me.Text = "Príjem"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonKoniec As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridViewOdmeny1 As uPanelGridViewOdmeny
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
