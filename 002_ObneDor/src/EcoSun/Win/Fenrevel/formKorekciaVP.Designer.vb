Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormKorekciaVP
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonCancel As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonSave As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents UPanelGridKorekciaPolozky As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonCancel = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonSave = New ObneDor.Fw.Win.bSimpleButton()
        Me.UPanelGridKorekciaPolozky = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonCancel)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSave)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKorekciaPolozky)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(655, 342)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonCancel
        '
        Me.BSimpleButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonCancel.EnterIndex = 0
        Me.BSimpleButtonCancel.EnterMoveNextControl = False
        Me.BSimpleButtonCancel.EnterStop = False
        Me.BSimpleButtonCancel.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.BSimpleButtonCancel.Location = New System.Drawing.Point(517, 301)
        Me.BSimpleButtonCancel.Name = "BSimpleButtonCancel"
        Me.BSimpleButtonCancel.PaintDisabledAsEnabled = False
        Me.BSimpleButtonCancel.Size = New System.Drawing.Size(126, 29)
        Me.BSimpleButtonCancel.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonCancel.TabIndex = 6
        Me.BSimpleButtonCancel.Text = "Zatvoriť"
        '
        'BSimpleButtonSave
        '
        Me.BSimpleButtonSave.EnterIndex = 0
        Me.BSimpleButtonSave.EnterMoveNextControl = False
        Me.BSimpleButtonSave.EnterStop = False
        Me.BSimpleButtonSave.ImageOptions.Image = My.Resources.Resources.Action_Save_Close
        Me.BSimpleButtonSave.Location = New System.Drawing.Point(381, 301)
        Me.BSimpleButtonSave.Name = "BSimpleButtonSave"
        Me.BSimpleButtonSave.PaintDisabledAsEnabled = False
        Me.BSimpleButtonSave.Size = New System.Drawing.Size(132, 29)
        Me.BSimpleButtonSave.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonSave.TabIndex = 5
        Me.BSimpleButtonSave.Text = "Uložiť"
        '
        'UPanelGridKorekciaPolozky
        '
        Me.UPanelGridKorekciaPolozky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKorekciaPolozky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKorekciaPolozky.ChangeColumnsDict = Nothing
        Me.UPanelGridKorekciaPolozky.DataObjectType = Nothing
        Me.UPanelGridKorekciaPolozky.DataSource = Nothing
        Me.UPanelGridKorekciaPolozky.DataTypeCollection = Nothing
        Me.UPanelGridKorekciaPolozky.DC_Postfix = ""
        Me.UPanelGridKorekciaPolozky.filteringUIContext = Nothing
        Me.UPanelGridKorekciaPolozky.FormatColumnsDict = Nothing
        Me.UPanelGridKorekciaPolozky.GridID = Nothing
        Me.UPanelGridKorekciaPolozky.GridStatusBar = 0
        Me.UPanelGridKorekciaPolozky.IsLinqDatasource = False
        Me.UPanelGridKorekciaPolozky.jePrezeraciMod = False
        Me.UPanelGridKorekciaPolozky.LinqIFSource = Nothing
        Me.UPanelGridKorekciaPolozky.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridKorekciaPolozky.MaSumary = False
        Me.UPanelGridKorekciaPolozky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridKorekciaPolozky.Name = "UPanelGridKorekciaPolozky"
        Me.UPanelGridKorekciaPolozky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKorekciaPolozky.NechcemNacitavatPohlady = False
        Me.UPanelGridKorekciaPolozky.NechcemSpravuFiltrov = False
        Me.UPanelGridKorekciaPolozky.NedavatMesiacDoTextu = False
        Me.UPanelGridKorekciaPolozky.NotSaveRestore = False
        Me.UPanelGridKorekciaPolozky.oAplikaciaData = Nothing
        Me.UPanelGridKorekciaPolozky.oAplikaciaWin = Nothing
        Me.UPanelGridKorekciaPolozky.ObdobiePanelu = Nothing
        Me.UPanelGridKorekciaPolozky.Oid = ""
        Me.UPanelGridKorekciaPolozky.oStlpceHelper = Nothing
        Me.UPanelGridKorekciaPolozky.ParentPanel = Nothing
        Me.UPanelGridKorekciaPolozky.PivotForm = Nothing
        Me.UPanelGridKorekciaPolozky.PomObjectType = Nothing
        Me.UPanelGridKorekciaPolozky.PovolDragDropNaPaneli = False
        Me.UPanelGridKorekciaPolozky.PriamaTlac = False
        Me.UPanelGridKorekciaPolozky.QuickSearchEnabled = False
        Me.UPanelGridKorekciaPolozky.RiadkovaEditacia = False
        Me.UPanelGridKorekciaPolozky.RokVisible = False
        Me.UPanelGridKorekciaPolozky.SchovavatTooBar = False
        Me.UPanelGridKorekciaPolozky.SchovavatZalozku = False
        Me.UPanelGridKorekciaPolozky.Size = New System.Drawing.Size(631, 285)
        Me.UPanelGridKorekciaPolozky.SpravcaRozlozeni = Nothing
        Me.UPanelGridKorekciaPolozky.StlpcePostFix = Nothing
        Me.UPanelGridKorekciaPolozky.StlpcePostFixPivot = Nothing
        Me.UPanelGridKorekciaPolozky.TabIndex = 4
        Me.UPanelGridKorekciaPolozky.Uow = Nothing
        Me.UPanelGridKorekciaPolozky.UseQuickSearch = True
        Me.UPanelGridKorekciaPolozky.ZakazKopia = False
        Me.UPanelGridKorekciaPolozky.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(655, 342)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 289)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 33)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 33)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(369, 33)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridKorekciaPolozky
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(635, 289)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonSave
        Me.LayoutControlItem2.Location = New System.Drawing.Point(369, 289)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(60, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(136, 33)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonCancel
        Me.LayoutControlItem3.Location = New System.Drawing.Point(505, 289)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(72, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(130, 33)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'FormKorekciaVP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonCancel
        Me.ClientSize = New System.Drawing.Size(655, 342)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.JeGridPanel = True
        Me.Name = "FormKorekciaVP"
        Me.Text = "Korekcia výrobného príkazu"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
