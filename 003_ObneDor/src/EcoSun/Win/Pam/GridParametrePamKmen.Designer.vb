Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridParametrePamKmen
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridParametreZamestnanca = New ObneDor.EcoSun.Win.Pam.uPanelGridParametreZamestnanca()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridParametreZamestnanca)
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
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'UPanelGridParametreZamestnanca
        '
        Me.UPanelGridParametreZamestnanca.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridParametreZamestnanca.ChangeColumnsDict = Nothing
        Me.UPanelGridParametreZamestnanca.DataObjectType = Nothing
        Me.UPanelGridParametreZamestnanca.DataSource = Nothing
        Me.UPanelGridParametreZamestnanca.DataTypeCollection = Nothing
        Me.UPanelGridParametreZamestnanca.DC_Postfix = ""
        Me.UPanelGridParametreZamestnanca.filteringUIContext = Nothing
        Me.UPanelGridParametreZamestnanca.FormatColumnsDict = Nothing
        Me.UPanelGridParametreZamestnanca.GridID = Nothing
        Me.UPanelGridParametreZamestnanca.IsLinqDatasource = False
        Me.UPanelGridParametreZamestnanca.jePrezeraciMod = False
        Me.UPanelGridParametreZamestnanca.LinqIFSource = Nothing
        Me.UPanelGridParametreZamestnanca.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridParametreZamestnanca.MaSumary = False
        Me.UPanelGridParametreZamestnanca.Name = "UPanelGridParametreZamestnanca"
        Me.UPanelGridParametreZamestnanca.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridParametreZamestnanca.NechcemNacitavatPohlady = False
        Me.UPanelGridParametreZamestnanca.NechcemSpravuFiltrov = False
        Me.UPanelGridParametreZamestnanca.NotSaveRestore = False
        Me.UPanelGridParametreZamestnanca.oAplikaciaData = Nothing
        Me.UPanelGridParametreZamestnanca.oAplikaciaWin = Nothing
        Me.UPanelGridParametreZamestnanca.ObdobiePanelu = Nothing
        Me.UPanelGridParametreZamestnanca.PivotForm = Nothing
        Me.UPanelGridParametreZamestnanca.PovolDragDropNaPaneli = False
        Me.UPanelGridParametreZamestnanca.PriamaTlac = False
        Me.UPanelGridParametreZamestnanca.QuickSearchEnabled = False
        Me.UPanelGridParametreZamestnanca.RiadkovaEditacia = False
        Me.UPanelGridParametreZamestnanca.RokVisible = False
        Me.UPanelGridParametreZamestnanca.SchovavatTooBar = False
        Me.UPanelGridParametreZamestnanca.SchovavatZalozku = False
        Me.UPanelGridParametreZamestnanca.Size = New System.Drawing.Size(774, 551)
        Me.UPanelGridParametreZamestnanca.TabIndex = 4
        Me.UPanelGridParametreZamestnanca.Uow = Nothing
        Me.UPanelGridParametreZamestnanca.UseQuickSearch = True
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridParametreZamestnanca
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridParametrePamKmen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridParametrePamKmen"
        Me.Text = "Parametre zamestnanca"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridParametreZamestnanca As uPanelGridParametreZamestnanca
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
