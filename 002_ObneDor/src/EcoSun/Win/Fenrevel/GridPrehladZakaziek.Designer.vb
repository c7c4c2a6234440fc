Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class GridPrehladZakaziek
    Inherits bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        BLayoutControl1 = New bLayoutControl()
        UPanelGridPrehladZakaziek = New uPanelGridPrehladSumareZakaziek()
        LayoutControlGroup1 = New bLayoutControlGroup()
        LayoutControlItem1 = New bLayoutControlItem()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(UPanelGridPrehladZakaziek)
        BLayoutControl1.Dock = DockStyle.Fill
        BLayoutControl1.Location = New Point(0, 0)
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        BLayoutControl1.Root = LayoutControlGroup1
        BLayoutControl1.Size = New Size(900, 542)
        BLayoutControl1.TabIndex = 0
        BLayoutControl1.Text = "BLayoutControl1"
        ' 
        ' UPanelGridPrehladZakaziek
        ' 
        UPanelGridPrehladZakaziek.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridPrehladZakaziek.ChangeColumnsDict = Nothing
        UPanelGridPrehladZakaziek.DataSource = Nothing
        UPanelGridPrehladZakaziek.DC_Postfix = ""
        UPanelGridPrehladZakaziek.filteringUIContext = Nothing
        UPanelGridPrehladZakaziek.FormatColumnsDict = Nothing
        UPanelGridPrehladZakaziek.GridID = Nothing
        UPanelGridPrehladZakaziek.IsLinqDatasource = False
        UPanelGridPrehladZakaziek.LinqIFSource = Nothing
        UPanelGridPrehladZakaziek.Location = New Point(5, 5)
        UPanelGridPrehladZakaziek.MaSumary = False
        UPanelGridPrehladZakaziek.Name = "UPanelGridPrehladyZakaziek1"
        UPanelGridPrehladZakaziek.NazovPracovnehoPrvku = Nothing
        UPanelGridPrehladZakaziek.NechcemNacitavatPohlady = False
        UPanelGridPrehladZakaziek.NechcemSpravuFiltrov = False
        UPanelGridPrehladZakaziek.NotSaveRestore = False
        UPanelGridPrehladZakaziek.oAplikaciaData = Nothing
        UPanelGridPrehladZakaziek.oAplikaciaWin = Nothing
        UPanelGridPrehladZakaziek.ObdobiePanelu = Nothing
        UPanelGridPrehladZakaziek.PivotForm = Nothing
        UPanelGridPrehladZakaziek.PovolDragDropNaPaneli = False
        UPanelGridPrehladZakaziek.PriamaTlac = False
        UPanelGridPrehladZakaziek.RiadkovaEditacia = False
        UPanelGridPrehladZakaziek.RokVisible = False
        UPanelGridPrehladZakaziek.SchovavatTooBar = False
        UPanelGridPrehladZakaziek.SchovavatZalozku = False
        UPanelGridPrehladZakaziek.Size = New Size(890, 532)
        UPanelGridPrehladZakaziek.TabIndex = 4
        UPanelGridPrehladZakaziek.Uow = Nothing
        ' 
        ' LayoutControlGroup1
        ' 
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1})
        LayoutControlGroup1.Location = New Point(0, 0)
        LayoutControlGroup1.Name = "LayoutControlGroup1"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(900, 542)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = UPanelGridPrehladZakaziek
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(900, 542)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' GridPrehladZakaziek
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(900, 542)
        Controls.Add(BLayoutControl1)
        Name = "GridPrehladZakaziek"
        Text = "Prehľad sumárov zákaziek"
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridPrehladZakaziek As uPanelGridPrehladSumareZakaziek
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
