Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridUkolovyListok

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridProduktivita1 = New ObneDor.SelneRix.Win.Fenrevel.uPanelGridUkolovyListok()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridProduktivita1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(931, 513)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridProduktivita1
        '
        Me.UPanelGridProduktivita1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridProduktivita1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridProduktivita1.ChangeColumnsDict = Nothing
        Me.UPanelGridProduktivita1.DataObjectType = Nothing
        Me.UPanelGridProduktivita1.DataSource = Nothing
        Me.UPanelGridProduktivita1.DataTypeCollection = Nothing
        Me.UPanelGridProduktivita1.DC_Postfix = ""
        Me.UPanelGridProduktivita1.filteringUIContext = Nothing
        Me.UPanelGridProduktivita1.FormatColumnsDict = Nothing
        Me.UPanelGridProduktivita1.GridID = Nothing
        Me.UPanelGridProduktivita1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridProduktivita1.IsLinqDatasource = False
        Me.UPanelGridProduktivita1.jePrezeraciMod = False
        Me.UPanelGridProduktivita1.LinqIFSource = Nothing
        Me.UPanelGridProduktivita1.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridProduktivita1.MaSumary = False
        Me.UPanelGridProduktivita1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridProduktivita1.Name = "UPanelGridProduktivita1"
        Me.UPanelGridProduktivita1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridProduktivita1.NechcemNacitavatPohlady = False
        Me.UPanelGridProduktivita1.NechcemSpravuFiltrov = False
        Me.UPanelGridProduktivita1.NedavatMesiacDoTextu = False
        Me.UPanelGridProduktivita1.NotSaveRestore = False
        Me.UPanelGridProduktivita1.oAplikaciaData = Nothing
        Me.UPanelGridProduktivita1.oAplikaciaWin = Nothing
        Me.UPanelGridProduktivita1.ObdobiePanelu = Nothing
        Me.UPanelGridProduktivita1.Oid = ""
        Me.UPanelGridProduktivita1.oStlpceHelper = Nothing
        Me.UPanelGridProduktivita1.ParentPanel = Nothing
        Me.UPanelGridProduktivita1.PivotForm = Nothing
        Me.UPanelGridProduktivita1.PomObjectType = Nothing
        Me.UPanelGridProduktivita1.PovolDragDropNaPaneli = False
        Me.UPanelGridProduktivita1.PriamaTlac = False
        Me.UPanelGridProduktivita1.QuickSearchEnabled = False
        Me.UPanelGridProduktivita1.RiadkovaEditacia = False
        Me.UPanelGridProduktivita1.RokVisible = False
        Me.UPanelGridProduktivita1.SchovavatTooBar = False
        Me.UPanelGridProduktivita1.SchovavatZalozku = False
        Me.UPanelGridProduktivita1.Size = New System.Drawing.Size(921, 503)
        Me.UPanelGridProduktivita1.SpravcaRozlozeni = Nothing
        Me.UPanelGridProduktivita1.StlpcePostFix = Nothing
        Me.UPanelGridProduktivita1.StlpcePostFixPivot = Nothing
        Me.UPanelGridProduktivita1.TabIndex = 4
        Me.UPanelGridProduktivita1.Uow = Nothing
        Me.UPanelGridProduktivita1.UseQuickSearch = True
        Me.UPanelGridProduktivita1.ZakazKopia = False
        Me.UPanelGridProduktivita1.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(931, 513)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridProduktivita1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(931, 513)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridUkolovyListok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(931, 513)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridUkolovyListok"
        Me.Text = "Mzdové (úkolové) lístky"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridProduktivita1 As uPanelGridUkolovyListok
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem

End Class
End Namespace
