Namespace SelneRix.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridDruhSkolenia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridDruhSkolenia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridNahradeneSkolenia = New ObneDor.SelneRix.Win.Vtz.uPanelGridNahradeneSkolenia()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridDruhSkolenia = New ObneDor.SelneRix.Win.Vtz.uPanelGridDruhSkolenia()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl2.SuspendLayout()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.XtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDruhSkolenia)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 562)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 333)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(774, 224)
        Me.XtraTabControl1.TabIndex = 5
        Me.XtraTabControl1.TabPages.AddRange(New ObneDor.Fw.Win.bXtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.BLayoutControl2)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(768, 196)
        Me.XtraTabPage1.Text = "Nahrádza školenia"
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Controls.Add(Me.UPanelGridNahradeneSkolenia)
        Me.BLayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl2.OptionsView.UseSkinIndents = False
        Me.BLayoutControl2.Root = Me.LayoutControlGroup2
        Me.BLayoutControl2.Size = New System.Drawing.Size(768, 196)
        Me.BLayoutControl2.TabIndex = 0
        Me.BLayoutControl2.Text = "BLayoutControl2"
        '
        'UPanelGridNahradeneSkolenia
        '
        Me.UPanelGridNahradeneSkolenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridNahradeneSkolenia.DataSource = Nothing
        Me.UPanelGridNahradeneSkolenia.DC_Postfix = ""
        Me.UPanelGridNahradeneSkolenia.LinqIFSource = Nothing
        Me.UPanelGridNahradeneSkolenia.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridNahradeneSkolenia.Name = "UPanelGridNahradeneSkolenia"
        Me.UPanelGridNahradeneSkolenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridNahradeneSkolenia.NechcemNacitavatPohlady = False
        Me.UPanelGridNahradeneSkolenia.NechcemSpravuFiltrov = False
        Me.UPanelGridNahradeneSkolenia.NotSaveRestore = False
        Me.UPanelGridNahradeneSkolenia.oAplikaciaData = Nothing
        Me.UPanelGridNahradeneSkolenia.oAplikaciaWin = Nothing
        Me.UPanelGridNahradeneSkolenia.PivotForm = Nothing
        Me.UPanelGridNahradeneSkolenia.PovolDragDropNaPaneli = False
        Me.UPanelGridNahradeneSkolenia.PriamaTlac = False
        Me.UPanelGridNahradeneSkolenia.RiadkovaEditacia = False
        Me.UPanelGridNahradeneSkolenia.RokVisible = False
        Me.UPanelGridNahradeneSkolenia.SchovavatTooBar = False
        Me.UPanelGridNahradeneSkolenia.SchovavatZalozku = False
        Me.UPanelGridNahradeneSkolenia.Size = New System.Drawing.Size(758, 186)
        Me.UPanelGridNahradeneSkolenia.TabIndex = 4
        Me.UPanelGridNahradeneSkolenia.Uow = Nothing
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(768, 196)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridNahradeneSkolenia
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(768, 196)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'UPanelGridDruhSkolenia
        '
        Me.UPanelGridDruhSkolenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDruhSkolenia.DataSource = Nothing
        Me.UPanelGridDruhSkolenia.DC_Postfix = ""
        Me.UPanelGridDruhSkolenia.LinqIFSource = Nothing
        Me.UPanelGridDruhSkolenia.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridDruhSkolenia.Name = "UPanelGridDruhSkolenia"
        Me.UPanelGridDruhSkolenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDruhSkolenia.NechcemNacitavatPohlady = False
        Me.UPanelGridDruhSkolenia.NechcemSpravuFiltrov = False
        Me.UPanelGridDruhSkolenia.NotSaveRestore = False
        Me.UPanelGridDruhSkolenia.oAplikaciaData = Nothing
        Me.UPanelGridDruhSkolenia.oAplikaciaWin = Nothing
        Me.UPanelGridDruhSkolenia.PivotForm = Nothing
        Me.UPanelGridDruhSkolenia.PovolDragDropNaPaneli = False
        Me.UPanelGridDruhSkolenia.PriamaTlac = False
        Me.UPanelGridDruhSkolenia.RiadkovaEditacia = False
        Me.UPanelGridDruhSkolenia.RokVisible = False
        Me.UPanelGridDruhSkolenia.SchovavatTooBar = False
        Me.UPanelGridDruhSkolenia.SchovavatZalozku = False
        Me.UPanelGridDruhSkolenia.Size = New System.Drawing.Size(774, 318)
        Me.UPanelGridDruhSkolenia.TabIndex = 4
        Me.UPanelGridDruhSkolenia.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 562)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridDruhSkolenia
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 328)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.XtraTabControl1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 328)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(784, 234)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'GridDruhSkolenia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GridDruhSkolenia"
        Me.Text = "Druhy školení a nahrádzanie"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControl2 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridDruhSkolenia As ObneDor.SelneRix.Win.Vtz.uPanelGridDruhSkolenia
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridNahradeneSkolenia As ObneDor.SelneRix.Win.Vtz.uPanelGridNahradeneSkolenia
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
