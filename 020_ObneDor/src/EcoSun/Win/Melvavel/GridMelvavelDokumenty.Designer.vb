Namespace EcoSun.Win.Melvavel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridMelvavelDokumenty
	Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridMelvavelDokumenty))
		Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
		Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
		Me.PanelGridFileDokumenty = New ObneDor.SelneRix.Win.uPanelGridFileSelneRix()
		Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
		Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
		CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControl1.SuspendLayout()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me.BLayoutControl1.Controls.Add(Me.PanelGridFileDokumenty)
		resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
		Me.BLayoutControl1.Name = "BLayoutControl1"
		Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
		Me.BLayoutControl1.OptionsView.UseSkinIndents = False
		Me.BLayoutControl1.Root = Me.LayoutControlGroup1
		'
		'PanelGridFileDokumenty
		'
		Me.PanelGridFileDokumenty.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.PanelGridFileDokumenty.DataSource = Nothing
		resources.ApplyResources(Me.PanelGridFileDokumenty, "PanelGridFileDokumenty")
		Me.PanelGridFileDokumenty.Name = "PanelGridFileDokumenty"
		Me.PanelGridFileDokumenty.NazovPracovnehoPrvku = Nothing
		Me.PanelGridFileDokumenty.NechcemNacitavatPohlady = False
		Me.PanelGridFileDokumenty.NechcemSpravuFiltrov = False
		Me.PanelGridFileDokumenty.NotSaveRestore = False
		Me.PanelGridFileDokumenty.oAplikaciaData = Nothing
		Me.PanelGridFileDokumenty.oAplikaciaWin = Nothing
		Me.PanelGridFileDokumenty.ParentForm1 = Me
		Me.PanelGridFileDokumenty.PivotForm = Nothing
		Me.PanelGridFileDokumenty.PovolDragDropNaPaneli = False
		Me.PanelGridFileDokumenty.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
		Me.PanelGridFileDokumenty.RokVisible = False
		Me.PanelGridFileDokumenty.SchovavatTooBar = False
		Me.PanelGridFileDokumenty.SchovavatZalozku = False
		Me.PanelGridFileDokumenty.Uow = Nothing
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
		Me.LayoutControlGroup1.Size = New System.Drawing.Size(442, 189)
		Me.LayoutControlGroup1.TextVisible = False
		'
		'LayoutControlItem1
		'
		Me.LayoutControlItem1.Control = Me.PanelGridFileDokumenty
		resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
		Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem1.Name = "LayoutControlItem1"
		Me.LayoutControlItem1.Size = New System.Drawing.Size(442, 189)
		Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem1.TextToControlDistance = 0
		Me.LayoutControlItem1.TextVisible = False
		'
		'GridMelvavelDokumenty
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.BLayoutControl1)
		Me.Name = "GridMelvavelDokumenty"
		CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControl1.ResumeLayout(False)
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
	Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents PanelGridFileDokumenty As uPanelGridFileEcoSun
	Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
End Namespace
