Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridHromadZmenaMnozstvo
    Inherits Fw.Win.bXtraForm

    'Formular overrides dispose to clean up the component list.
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
        components = New ComponentModel.Container()
        RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        BLayoutControl1 = New Fw.Win.bLayoutControl()
        BSimpleButtonZrusit = New Fw.Win.bSimpleButton()
        BSimpleButtonUlozit = New Fw.Win.bSimpleButton()
        UPanelGridHromadZmenaMnozstvo1 = New uPanelGridHromadZmenaMnozstvo()
        Root = New Fw.Win.bLayoutControlGroup()
        BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        BLayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        BLayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(RepositoryItemCalcEdit1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(Root, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' RepositoryItemCalcEdit1
        ' 
        RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(BSimpleButtonZrusit)
        BLayoutControl1.Controls.Add(BSimpleButtonUlozit)
        BLayoutControl1.Controls.Add(UPanelGridHromadZmenaMnozstvo1)
        BLayoutControl1.Dock = DockStyle.Fill
        BLayoutControl1.Location = New Point(0, 0)
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(-1001, 214, 650, 400)
        BLayoutControl1.Root = Root
        BLayoutControl1.Size = New Size(624, 461)
        BLayoutControl1.TabIndex = 0
        BLayoutControl1.Text = "BLayoutControl1"
        ' 
        ' BSimpleButtonZrusit
        ' 
        BSimpleButtonZrusit.DialogResult = DialogResult.Cancel
        BSimpleButtonZrusit.EnterIndex = 0
        BSimpleButtonZrusit.EnterMoveNextControl = False
        BSimpleButtonZrusit.EnterStop = False
        BSimpleButtonZrusit.ImageOptions.Image = My.Resources.Action_Close
        BSimpleButtonZrusit.Location = New Point(458, 427)
        BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        BSimpleButtonZrusit.Size = New Size(154, 22)
        BSimpleButtonZrusit.StyleController = BLayoutControl1
        BSimpleButtonZrusit.TabIndex = 6
        BSimpleButtonZrusit.Text = "Zrušiť"
        ' 
        ' BSimpleButtonUlozit
        ' 
        BSimpleButtonUlozit.EnterIndex = 0
        BSimpleButtonUlozit.EnterMoveNextControl = False
        BSimpleButtonUlozit.EnterStop = False
        BSimpleButtonUlozit.ImageOptions.Image = My.Resources.Resources.apply_16x16
        BSimpleButtonUlozit.Location = New Point(297, 427)
        BSimpleButtonUlozit.Name = "BSimpleButtonUlozit"
        BSimpleButtonUlozit.PaintDisabledAsEnabled = False
        BSimpleButtonUlozit.Size = New Size(157, 22)
        BSimpleButtonUlozit.StyleController = BLayoutControl1
        BSimpleButtonUlozit.TabIndex = 5
        BSimpleButtonUlozit.Text = "Uložiť"
        ' 
        ' UPanelGridHromadZmenaMnozstvo1
        ' 
        UPanelGridHromadZmenaMnozstvo1.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridHromadZmenaMnozstvo1.BarBackgroundColor = Color.Transparent
        UPanelGridHromadZmenaMnozstvo1.ChangeColumnsDict = Nothing
        UPanelGridHromadZmenaMnozstvo1.DataObjectType = Nothing
        UPanelGridHromadZmenaMnozstvo1.DataSource = Nothing
        UPanelGridHromadZmenaMnozstvo1.DataTypeCollection = Nothing
        UPanelGridHromadZmenaMnozstvo1.DC_Postfix = ""
        UPanelGridHromadZmenaMnozstvo1.ExportImport = False
        UPanelGridHromadZmenaMnozstvo1.filteringUIContext = Nothing
        UPanelGridHromadZmenaMnozstvo1.FormatColumnsDict = Nothing
        UPanelGridHromadZmenaMnozstvo1.GridID = Nothing
        UPanelGridHromadZmenaMnozstvo1.GridStatusBar = 0
        UPanelGridHromadZmenaMnozstvo1.IsLinqDatasource = False
        UPanelGridHromadZmenaMnozstvo1.jePrezeraciMod = False
        UPanelGridHromadZmenaMnozstvo1.KontrolovatChybneSumare = False
        UPanelGridHromadZmenaMnozstvo1.LinqIFSource = Nothing
        UPanelGridHromadZmenaMnozstvo1.Location = New Point(12, 12)
        UPanelGridHromadZmenaMnozstvo1.MaSumary = False
        UPanelGridHromadZmenaMnozstvo1.NahradnyTypPreTlacak = Nothing
        UPanelGridHromadZmenaMnozstvo1.Name = "UPanelGridHromadZmenaMnozstvo1"
        UPanelGridHromadZmenaMnozstvo1.NazovPracovnehoPrvku = Nothing
        UPanelGridHromadZmenaMnozstvo1.NechcemNacitavatPohlady = False
        UPanelGridHromadZmenaMnozstvo1.NechcemSpravuFiltrov = False
        UPanelGridHromadZmenaMnozstvo1.NedavatMesiacDoTextu = False
        UPanelGridHromadZmenaMnozstvo1.NotSaveRestore = False
        UPanelGridHromadZmenaMnozstvo1.oAplikaciaData = Nothing
        UPanelGridHromadZmenaMnozstvo1.oAplikaciaWin = Nothing
        UPanelGridHromadZmenaMnozstvo1.ObdobiePanelu = Nothing
        UPanelGridHromadZmenaMnozstvo1.Oid = ""
        UPanelGridHromadZmenaMnozstvo1.oStlpceHelper = Nothing
        UPanelGridHromadZmenaMnozstvo1.ParentPanel = Nothing
        UPanelGridHromadZmenaMnozstvo1.PivotForm = Nothing
        UPanelGridHromadZmenaMnozstvo1.PomObjectType = Nothing
        UPanelGridHromadZmenaMnozstvo1.PovolDragDropNaPaneli = False
        UPanelGridHromadZmenaMnozstvo1.PriamaTlac = False
        UPanelGridHromadZmenaMnozstvo1.QuickSearchEnabled = False
        UPanelGridHromadZmenaMnozstvo1.RepositoryCalcEditMnozstvo = RepositoryItemCalcEdit1
        UPanelGridHromadZmenaMnozstvo1.RiadkovaEditacia = False
        UPanelGridHromadZmenaMnozstvo1.RokVisible = False
        UPanelGridHromadZmenaMnozstvo1.SchovavatTooBar = False
        UPanelGridHromadZmenaMnozstvo1.SchovavatZalozku = False
        UPanelGridHromadZmenaMnozstvo1.Size = New Size(600, 411)
        UPanelGridHromadZmenaMnozstvo1.SpravcaRozlozeni = Nothing
        UPanelGridHromadZmenaMnozstvo1.StlpcePostFix = Nothing
        UPanelGridHromadZmenaMnozstvo1.StlpcePostFixPivot = Nothing
        UPanelGridHromadZmenaMnozstvo1.TabIndex = 4
        UPanelGridHromadZmenaMnozstvo1.Uow = Nothing
        UPanelGridHromadZmenaMnozstvo1.UseQuickSearch = True
        UPanelGridHromadZmenaMnozstvo1.ZakazKopia = False
        UPanelGridHromadZmenaMnozstvo1.ZobrazitBarNadpis = True
        ' 
        ' Root
        ' 
        Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Root.GroupBordersVisible = False
        Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem1, BLayoutControlItem2, BLayoutControlItem3, EmptySpaceItem1})
        Root.Name = "Root"
        Root.Size = New Size(624, 461)
        Root.TextVisible = False
        ' 
        ' BLayoutControlItem1
        ' 
        BLayoutControlItem1.Control = UPanelGridHromadZmenaMnozstvo1
        BLayoutControlItem1.Location = New Point(0, 0)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Size = New Size(604, 415)
        BLayoutControlItem1.TextSize = New Size(0, 0)
        BLayoutControlItem1.TextVisible = False
        ' 
        ' BLayoutControlItem2
        ' 
        BLayoutControlItem2.Control = BSimpleButtonUlozit
        BLayoutControlItem2.Location = New Point(285, 415)
        BLayoutControlItem2.Name = "BLayoutControlItem2"
        BLayoutControlItem2.Size = New Size(161, 26)
        BLayoutControlItem2.TextSize = New Size(0, 0)
        BLayoutControlItem2.TextVisible = False
        ' 
        ' BLayoutControlItem3
        ' 
        BLayoutControlItem3.Control = BSimpleButtonZrusit
        BLayoutControlItem3.Location = New Point(446, 415)
        BLayoutControlItem3.Name = "BLayoutControlItem3"
        BLayoutControlItem3.Size = New Size(158, 26)
        BLayoutControlItem3.TextSize = New Size(0, 0)
        BLayoutControlItem3.TextVisible = False
        ' 
        ' EmptySpaceItem1
        ' 
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.Location = New Point(0, 415)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(285, 26)
        EmptySpaceItem1.TextSize = New Size(0, 0)
        ' 
        ' GridHromadZmenaMnozstvo
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        CancelButton = BSimpleButtonZrusit
        ClientSize = New Size(624, 461)
        Controls.Add(BLayoutControl1)
        Name = "GridHromadZmenaMnozstvo"
        Text = "Hromadná zmena množstva"
        CType(RepositoryItemCalcEdit1, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(Root, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridHromadZmenaMnozstvo1 As uPanelGridHromadZmenaMnozstvo
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonUlozit As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
End Class
End Namespace
