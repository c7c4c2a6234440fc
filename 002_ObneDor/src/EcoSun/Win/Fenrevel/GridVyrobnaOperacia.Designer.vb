Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVyrobnaOperacia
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
        Me.UPanelGridVyrobneOperacie = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridVyrobnaOperacia()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVyrobneOperacie)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(811, 547)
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
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(811, 547)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'UPanelGridVyrobneOperacie
        '
        Me.UPanelGridVyrobneOperacie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVyrobneOperacie.DataSource = Nothing
        Me.UPanelGridVyrobneOperacie.LinqIFSource = Nothing
        Me.UPanelGridVyrobneOperacie.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridVyrobneOperacie.Name = "UPanelGridVyrobneOperacie"
        Me.UPanelGridVyrobneOperacie.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVyrobneOperacie.NechcemNacitavatPohlady = False
        Me.UPanelGridVyrobneOperacie.NechcemSpravuFiltrov = False
        Me.UPanelGridVyrobneOperacie.NotSaveRestore = False
        Me.UPanelGridVyrobneOperacie.oAplikaciaData = Nothing
        Me.UPanelGridVyrobneOperacie.oAplikaciaWin = Nothing
        Me.UPanelGridVyrobneOperacie.PivotForm = Nothing
        Me.UPanelGridVyrobneOperacie.PovolDragDropNaPaneli = False
        Me.UPanelGridVyrobneOperacie.PriamaTlac = False
        Me.UPanelGridVyrobneOperacie.RiadkovaEditacia = False
        Me.UPanelGridVyrobneOperacie.RokVisible = False
        Me.UPanelGridVyrobneOperacie.SchovavatTooBar = False
        Me.UPanelGridVyrobneOperacie.SchovavatZalozku = False
        Me.UPanelGridVyrobneOperacie.Size = New System.Drawing.Size(801, 537)
        Me.UPanelGridVyrobneOperacie.TabIndex = 4
        Me.UPanelGridVyrobneOperacie.Uow = Nothing
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVyrobneOperacie
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(811, 547)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridVyrobnaOperacia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(811, 547)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVyrobnaOperacia"
        Me.Text = "Výrobné operácie"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridVyrobneOperacie As uPanelGridVyrobnaOperacia
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
