Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class GridPorovnanieZakProd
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
        UPanelGridPorovnanieZakProd = New uPanelGridPorovnanieZakProd()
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
        BLayoutControl1.Controls.Add(UPanelGridPorovnanieZakProd)
        BLayoutControl1.Dock = DockStyle.Fill
        BLayoutControl1.Location = New Point(0, 0)
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        BLayoutControl1.Root = LayoutControlGroup1
        BLayoutControl1.Size = New Size(982, 410)
        BLayoutControl1.TabIndex = 0
        BLayoutControl1.Text = "BLayoutControl1"
        ' 
        ' UPanelGridPorovnanieZakProd
        ' 
        UPanelGridPorovnanieZakProd.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridPorovnanieZakProd.ChangeColumnsDict = Nothing
        UPanelGridPorovnanieZakProd.DataSource = Nothing
        UPanelGridPorovnanieZakProd.DC_Postfix = ""
        UPanelGridPorovnanieZakProd.filteringUIContext = Nothing
        UPanelGridPorovnanieZakProd.FormatColumnsDict = Nothing
        UPanelGridPorovnanieZakProd.GridID = Nothing
        UPanelGridPorovnanieZakProd.IsLinqDatasource = False
        UPanelGridPorovnanieZakProd.LinqIFSource = Nothing
        UPanelGridPorovnanieZakProd.Location = New Point(5, 5)
        UPanelGridPorovnanieZakProd.MaSumary = False
        UPanelGridPorovnanieZakProd.Name = "UPanelGridPorovnanieZakProd"
        UPanelGridPorovnanieZakProd.NazovPracovnehoPrvku = Nothing
        UPanelGridPorovnanieZakProd.NechcemNacitavatPohlady = False
        UPanelGridPorovnanieZakProd.NechcemSpravuFiltrov = False
        UPanelGridPorovnanieZakProd.NotSaveRestore = False
        UPanelGridPorovnanieZakProd.oAplikaciaData = Nothing
        UPanelGridPorovnanieZakProd.oAplikaciaWin = Nothing
        UPanelGridPorovnanieZakProd.ObdobiePanelu = Nothing
        UPanelGridPorovnanieZakProd.PivotForm = Nothing
        UPanelGridPorovnanieZakProd.PovolDragDropNaPaneli = False
        UPanelGridPorovnanieZakProd.PriamaTlac = False
        UPanelGridPorovnanieZakProd.RiadkovaEditacia = False
        UPanelGridPorovnanieZakProd.RokVisible = False
        UPanelGridPorovnanieZakProd.SchovavatTooBar = False
        UPanelGridPorovnanieZakProd.SchovavatZalozku = False
        UPanelGridPorovnanieZakProd.Size = New Size(972, 400)
        UPanelGridPorovnanieZakProd.TabIndex = 4
        UPanelGridPorovnanieZakProd.Uow = Nothing
        ' 
        ' LayoutControlGroup1
        ' 
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1})
        LayoutControlGroup1.Location = New Point(0, 0)
        LayoutControlGroup1.Name = "LayoutControlGroup1"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(982, 410)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = UPanelGridPorovnanieZakProd
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(982, 410)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' GridPorovnanieZakProd
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(982, 410)
        Controls.Add(BLayoutControl1)
        Name = "GridPorovnanieZakProd"
        Text = "Porovnanie zákaziek a produktivity"
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridPorovnanieZakProd As uPanelGridPorovnanieZakProd
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
