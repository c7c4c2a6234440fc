Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPrehladHistoria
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPrehladHistoria))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridPrehladHistoria1 = New ObneDor.EcoSun.Win.Pam.uPanelGridPrehladHistoria()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehladHistoria1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(704, 462)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'UPanelGridPrehladHistoria1
        '
        Me.UPanelGridPrehladHistoria1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrehladHistoria1.DataSource = Nothing
        Me.UPanelGridPrehladHistoria1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrehladHistoria1, "UPanelGridPrehladHistoria1")
        Me.UPanelGridPrehladHistoria1.Name = "UPanelGridPrehladHistoria1"
        Me.UPanelGridPrehladHistoria1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrehladHistoria1.NechcemNacitavatPohlady = True
        Me.UPanelGridPrehladHistoria1.NechcemSpravuFiltrov = True
        Me.UPanelGridPrehladHistoria1.NotSaveRestore = True
        Me.UPanelGridPrehladHistoria1.oAplikaciaData = Nothing
        Me.UPanelGridPrehladHistoria1.oAplikaciaWin = Nothing
        Me.UPanelGridPrehladHistoria1.PivotForm = Nothing
        Me.UPanelGridPrehladHistoria1.PovolDragDropNaPaneli = False
        Me.UPanelGridPrehladHistoria1.PriamaTlac = False
        Me.UPanelGridPrehladHistoria1.RiadkovaEditacia = False
        Me.UPanelGridPrehladHistoria1.RokVisible = False
        Me.UPanelGridPrehladHistoria1.SchovavatTooBar = False
        Me.UPanelGridPrehladHistoria1.SchovavatZalozku = False
        Me.UPanelGridPrehladHistoria1.Uow = Nothing
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPrehladHistoria1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(704, 462)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridPrehladHistoria
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPrehladHistoria"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents UPanelGridPrehladHistoria1 As Global.ObneDor.EcoSun.Win.Pam.uPanelGridPrehladHistoria
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
