<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridKontacia
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridKontacia))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.PanelGridKontacie = New uPanelGridKontacie()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.PanelGridKontacie)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup2
        '
        'PanelGridKontacie
        '
        Me.PanelGridKontacie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridKontacie.ChangeColumnsDict = Nothing
        Me.PanelGridKontacie.DataSource = Nothing
        Me.PanelGridKontacie.DC_Postfix = ""
        Me.PanelGridKontacie.filteringUIContext = Nothing
        Me.PanelGridKontacie.FormatColumnsDict = Nothing
        Me.PanelGridKontacie.GridID = Nothing
        Me.PanelGridKontacie.IsLinqDatasource = False
        Me.PanelGridKontacie.LinqIFSource = Nothing
        resources.ApplyResources(Me.PanelGridKontacie, "PanelGridKontacie")
        Me.PanelGridKontacie.MaSumary = False
        Me.PanelGridKontacie.Name = "PanelGridKontacie"
        Me.PanelGridKontacie.NazovPracovnehoPrvku = Nothing
        Me.PanelGridKontacie.NechcemNacitavatPohlady = False
        Me.PanelGridKontacie.NechcemSpravuFiltrov = False
        Me.PanelGridKontacie.NotSaveRestore = False
        Me.PanelGridKontacie.oAplikaciaData = Nothing
        Me.PanelGridKontacie.oAplikaciaWin = Nothing
        Me.PanelGridKontacie.ObdobiePanelu = Nothing
        Me.PanelGridKontacie.PivotForm = Nothing
        Me.PanelGridKontacie.PovolDragDropNaPaneli = False
        Me.PanelGridKontacie.PriamaTlac = False
        Me.PanelGridKontacie.RiadkovaEditacia = False
        Me.PanelGridKontacie.RokVisible = False
        Me.PanelGridKontacie.SchovavatTooBar = False
        Me.PanelGridKontacie.SchovavatZalozku = False
        Me.PanelGridKontacie.Uow = Nothing
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(553, 258)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.PanelGridKontacie
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(553, 258)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'GridKontacia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "GridKontacia"
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents PanelGridKontacie As uPanelGridKontacie
    Friend LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
