Imports System.ComponentModel
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPlanovacieKalendare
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPlanovacieKalendare))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridPlanovacieKalendare = New ObneDor.EcoSun.Win.Pam.uPanelGridPlanovacieKalendare()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPlanovacieKalendare)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridPlanovacieKalendare
        '
        Me.UPanelGridPlanovacieKalendare.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPlanovacieKalendare.DataSource = Nothing
        Me.UPanelGridPlanovacieKalendare.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPlanovacieKalendare, "UPanelGridPlanovacieKalendare")
        Me.UPanelGridPlanovacieKalendare.Name = "UPanelGridPlanovacieKalendare"
        Me.UPanelGridPlanovacieKalendare.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPlanovacieKalendare.NechcemNacitavatPohlady = False
        Me.UPanelGridPlanovacieKalendare.NechcemSpravuFiltrov = False
        Me.UPanelGridPlanovacieKalendare.NotSaveRestore = False
        Me.UPanelGridPlanovacieKalendare.oAplikaciaData = Nothing
        Me.UPanelGridPlanovacieKalendare.oAplikaciaWin = Nothing
        Me.UPanelGridPlanovacieKalendare.PivotForm = Nothing
        Me.UPanelGridPlanovacieKalendare.PovolDragDropNaPaneli = False
        Me.UPanelGridPlanovacieKalendare.PriamaTlac = False
        Me.UPanelGridPlanovacieKalendare.RiadkovaEditacia = False
        Me.UPanelGridPlanovacieKalendare.RokVisible = False
        Me.UPanelGridPlanovacieKalendare.SchovavatTooBar = False
        Me.UPanelGridPlanovacieKalendare.SchovavatZalozku = False
        Me.UPanelGridPlanovacieKalendare.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(614, 447)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPlanovacieKalendare
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(614, 447)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridPlanovacieKalendare
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPlanovacieKalendare"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents UPanelGridPlanovacieKalendare As uPanelGridPlanovacieKalendare
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
End Class
End Namespace
