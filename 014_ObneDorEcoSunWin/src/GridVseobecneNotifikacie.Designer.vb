<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVseobecneNotifikacie
    Inherits bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridVseobecneNotifikacie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridVseobecneNotifikacie = New ObneDor.EcoSun.Win.uPanelGridVseobecneNotifikacie()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVseobecneNotifikacie)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(515, 123, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridVseobecneNotifikacie
        '
        Me.UPanelGridVseobecneNotifikacie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVseobecneNotifikacie.DataSource = Nothing
        Me.UPanelGridVseobecneNotifikacie.DC_Postfix = ""
        Me.UPanelGridVseobecneNotifikacie.GridID = Nothing
        Me.UPanelGridVseobecneNotifikacie.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVseobecneNotifikacie, "UPanelGridVseobecneNotifikacie")
        Me.UPanelGridVseobecneNotifikacie.Name = "UPanelGridVseobecneNotifikacie"
        Me.UPanelGridVseobecneNotifikacie.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVseobecneNotifikacie.NechcemNacitavatPohlady = False
        Me.UPanelGridVseobecneNotifikacie.NechcemSpravuFiltrov = False
        Me.UPanelGridVseobecneNotifikacie.NotSaveRestore = False
        Me.UPanelGridVseobecneNotifikacie.oAplikaciaData = Nothing
        Me.UPanelGridVseobecneNotifikacie.oAplikaciaWin = Nothing
        Me.UPanelGridVseobecneNotifikacie.PivotForm = Nothing
        Me.UPanelGridVseobecneNotifikacie.PovolDragDropNaPaneli = False
        Me.UPanelGridVseobecneNotifikacie.PriamaTlac = False
        Me.UPanelGridVseobecneNotifikacie.RiadkovaEditacia = False
        Me.UPanelGridVseobecneNotifikacie.RokVisible = False
        Me.UPanelGridVseobecneNotifikacie.SchovavatTooBar = False
        Me.UPanelGridVseobecneNotifikacie.SchovavatZalozku = False
        Me.UPanelGridVseobecneNotifikacie.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1000, 600)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVseobecneNotifikacie
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1000, 600)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridVseobecneNotifikacie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVseobecneNotifikacie"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridVseobecneNotifikacie As ObneDor.EcoSun.Win.uPanelGridVseobecneNotifikacie
End Class
