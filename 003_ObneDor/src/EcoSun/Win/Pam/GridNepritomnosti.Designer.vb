Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridNepritomnosti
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
        Me.UPanelGridNepritSamostatne2 = New ObneDor.EcoSun.Win.Pam.uPanelGridNepritSamostatne()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridNepritSamostatne2)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(583, 342)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridNepritSamostatne2
        '
        Me.UPanelGridNepritSamostatne2.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridNepritSamostatne2.ChangeColumnsDict = Nothing
        Me.UPanelGridNepritSamostatne2.DataObjectType = Nothing
        Me.UPanelGridNepritSamostatne2.DataSource = Nothing
        Me.UPanelGridNepritSamostatne2.DataTypeCollection = Nothing
        Me.UPanelGridNepritSamostatne2.DC_Postfix = ""
        Me.UPanelGridNepritSamostatne2.filteringUIContext = Nothing
        Me.UPanelGridNepritSamostatne2.FormatColumnsDict = Nothing
        Me.UPanelGridNepritSamostatne2.GridID = Nothing
        Me.UPanelGridNepritSamostatne2.IsLinqDatasource = False
        Me.UPanelGridNepritSamostatne2.jePrezeraciMod = False
        Me.UPanelGridNepritSamostatne2.LinqIFSource = Nothing
        Me.UPanelGridNepritSamostatne2.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridNepritSamostatne2.MaSumary = False
        Me.UPanelGridNepritSamostatne2.Name = "UPanelGridNepritSamostatne2"
        Me.UPanelGridNepritSamostatne2.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridNepritSamostatne2.NechcemNacitavatPohlady = False
        Me.UPanelGridNepritSamostatne2.NechcemSpravuFiltrov = False
        Me.UPanelGridNepritSamostatne2.NotSaveRestore = False
        Me.UPanelGridNepritSamostatne2.oAplikaciaData = Nothing
        Me.UPanelGridNepritSamostatne2.oAplikaciaWin = Nothing
        Me.UPanelGridNepritSamostatne2.ObdobiePanelu = Nothing
        Me.UPanelGridNepritSamostatne2.PivotForm = Nothing
        Me.UPanelGridNepritSamostatne2.PovolDragDropNaPaneli = False
        Me.UPanelGridNepritSamostatne2.PriamaTlac = False
        Me.UPanelGridNepritSamostatne2.QuickSearchEnabled = False
        Me.UPanelGridNepritSamostatne2.RiadkovaEditacia = False
        Me.UPanelGridNepritSamostatne2.RokVisible = False
        Me.UPanelGridNepritSamostatne2.SchovavatTooBar = False
        Me.UPanelGridNepritSamostatne2.SchovavatZalozku = False
        Me.UPanelGridNepritSamostatne2.Size = New System.Drawing.Size(573, 332)
        Me.UPanelGridNepritSamostatne2.TabIndex = 4
        Me.UPanelGridNepritSamostatne2.Uow = Nothing
        Me.UPanelGridNepritSamostatne2.UseQuickSearch = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(583, 342)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridNepritSamostatne2
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(583, 342)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'GridNepritomnosti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(583, 342)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridNepritomnosti"
        Me.RokVisible = True
        Me.Text = "Neprítomnosti"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridNepritSamostatne1 As uPanelGridNepritSamostatne
    Friend WithEvents UPanelGridNepritSamostatne2 As uPanelGridNepritSamostatne
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
End Class
End Namespace
