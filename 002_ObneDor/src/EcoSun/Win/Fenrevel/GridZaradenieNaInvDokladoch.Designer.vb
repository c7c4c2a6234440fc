Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridZaradenieNaInvDokladoch
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonClose = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.UPanelGridInvDoklady = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridInvDoklady)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonClose)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(640, 356)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonClose
        '
        Me.BSimpleButtonClose.EnterMoveNextControl = False
        Me.BSimpleButtonClose.Location = New System.Drawing.Point(484, 329)
        Me.BSimpleButtonClose.Name = "BSimpleButtonClose"
        Me.BSimpleButtonClose.Size = New System.Drawing.Size(151, 22)
        Me.BSimpleButtonClose.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonClose.TabIndex = 5
        Me.BSimpleButtonClose.Text = "Zavrieť"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(640, 356)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonClose
        Me.LayoutControlItem2.Location = New System.Drawing.Point(479, 324)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(161, 32)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(161, 32)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(161, 32)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 324)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(479, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'UPanelGridInvDoklady
        '
        Me.UPanelGridInvDoklady.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridInvDoklady.DataSource = Nothing
        Me.UPanelGridInvDoklady.DC_Postfix = ""
        Me.UPanelGridInvDoklady.filteringUIContext = Nothing
        Me.UPanelGridInvDoklady.GridID = Nothing
        Me.UPanelGridInvDoklady.LinqIFSource = Nothing
        Me.UPanelGridInvDoklady.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridInvDoklady.Name = "UPanelGridInvDoklady"
        Me.UPanelGridInvDoklady.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridInvDoklady.NechcemNacitavatPohlady = False
        Me.UPanelGridInvDoklady.NechcemSpravuFiltrov = False
        Me.UPanelGridInvDoklady.NotSaveRestore = False
        Me.UPanelGridInvDoklady.oAplikaciaData = Nothing
        Me.UPanelGridInvDoklady.oAplikaciaWin = Nothing
        Me.UPanelGridInvDoklady.PivotForm = Nothing
        Me.UPanelGridInvDoklady.PovolDragDropNaPaneli = False
        Me.UPanelGridInvDoklady.PriamaTlac = False
        Me.UPanelGridInvDoklady.RiadkovaEditacia = False
        Me.UPanelGridInvDoklady.RokVisible = False
        Me.UPanelGridInvDoklady.SchovavatTooBar = False
        Me.UPanelGridInvDoklady.SchovavatZalozku = False
        Me.UPanelGridInvDoklady.Size = New System.Drawing.Size(630, 314)
        Me.UPanelGridInvDoklady.TabIndex = 6
        Me.UPanelGridInvDoklady.Uow = Nothing
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridInvDoklady
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(640, 324)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridZaradenieNaInvDokladoch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 356)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridZaradenieNaInvDokladoch"
        Me.Text = "Výskyt karty v inventúrnych dokladoch"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonClose As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents UPanelGridInvDoklady As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
