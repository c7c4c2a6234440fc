Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridParametrePracPomeru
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
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridParametrePracPomeru = New ObneDor.EcoSun.Win.Pam.uPanelGridParametrePracPomeru()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridParametrePracPomeru)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 561)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'UPanelGridParametrePracPomeru
        '
        Me.UPanelGridParametrePracPomeru.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridParametrePracPomeru.ChangeColumnsDict = Nothing
        Me.UPanelGridParametrePracPomeru.DataObjectType = Nothing
        Me.UPanelGridParametrePracPomeru.DataSource = Nothing
        Me.UPanelGridParametrePracPomeru.DataTypeCollection = Nothing
        Me.UPanelGridParametrePracPomeru.DC_Postfix = ""
        Me.UPanelGridParametrePracPomeru.filteringUIContext = Nothing
        Me.UPanelGridParametrePracPomeru.FormatColumnsDict = Nothing
        Me.UPanelGridParametrePracPomeru.GridID = Nothing
        Me.UPanelGridParametrePracPomeru.IsLinqDatasource = False
        Me.UPanelGridParametrePracPomeru.jePrezeraciMod = False
        Me.UPanelGridParametrePracPomeru.LinqIFSource = Nothing
        Me.UPanelGridParametrePracPomeru.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridParametrePracPomeru.MaSumary = False
        Me.UPanelGridParametrePracPomeru.Name = "UPanelGridParametrePracPomeru"
        Me.UPanelGridParametrePracPomeru.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridParametrePracPomeru.NechcemNacitavatPohlady = False
        Me.UPanelGridParametrePracPomeru.NechcemSpravuFiltrov = False
        Me.UPanelGridParametrePracPomeru.NotSaveRestore = False
        Me.UPanelGridParametrePracPomeru.oAplikaciaData = Nothing
        Me.UPanelGridParametrePracPomeru.oAplikaciaWin = Nothing
        Me.UPanelGridParametrePracPomeru.ObdobiePanelu = Nothing
        Me.UPanelGridParametrePracPomeru.PivotForm = Nothing
        Me.UPanelGridParametrePracPomeru.PovolDragDropNaPaneli = False
        Me.UPanelGridParametrePracPomeru.PriamaTlac = False
        Me.UPanelGridParametrePracPomeru.QuickSearchEnabled = False
        Me.UPanelGridParametrePracPomeru.RiadkovaEditacia = False
        Me.UPanelGridParametrePracPomeru.RokVisible = False
        Me.UPanelGridParametrePracPomeru.SchovavatTooBar = False
        Me.UPanelGridParametrePracPomeru.SchovavatZalozku = False
        Me.UPanelGridParametrePracPomeru.Size = New System.Drawing.Size(774, 551)
        Me.UPanelGridParametrePracPomeru.TabIndex = 4
        Me.UPanelGridParametrePracPomeru.Uow = Nothing
        Me.UPanelGridParametrePracPomeru.UseQuickSearch = True
        Me.UPanelGridParametrePracPomeru.ZakazKopia = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridParametrePracPomeru
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridParametrePracPomeru
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridParametrePracPomeru"
        Me.Text = "Parametre prac. pomeru"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridParametrePracPomeru As uPanelGridParametrePracPomeru
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
