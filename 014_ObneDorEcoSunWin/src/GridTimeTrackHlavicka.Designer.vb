<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridTimeTrackHlavicka
    Inherits bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridTimeTrackHlavicka))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.uPanelGridTimeTrakingHlavicka = New uPanelGridTimeTrakingHlavicka()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimer1 = New ObneDor.Fw.Win.bTimer()
        Me.UPanelGridTimeTrakingPolozky = New uPanelGridTimeTrakingHlavicka()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridTimeTrakingPolozky)
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridTimeTrakingHlavicka)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(515, 123, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'uPanelGridTimeTrakingHlavicka
        '
        Me.uPanelGridTimeTrakingHlavicka.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridTimeTrakingHlavicka.DataSource = Nothing
        Me.uPanelGridTimeTrakingHlavicka.DC_Postfix = ""
        Me.uPanelGridTimeTrakingHlavicka.filteringUIContext = Nothing
        Me.uPanelGridTimeTrakingHlavicka.GridID = Nothing
        Me.uPanelGridTimeTrakingHlavicka.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridTimeTrakingHlavicka, "uPanelGridTimeTrakingHlavicka")
        Me.uPanelGridTimeTrakingHlavicka.Name = "uPanelGridTimeTrakingHlavicka"
        Me.uPanelGridTimeTrakingHlavicka.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridTimeTrakingHlavicka.NechcemNacitavatPohlady = False
        Me.uPanelGridTimeTrakingHlavicka.NechcemSpravuFiltrov = False
        Me.uPanelGridTimeTrakingHlavicka.NotSaveRestore = False
        Me.uPanelGridTimeTrakingHlavicka.oAplikaciaData = Nothing
        Me.uPanelGridTimeTrakingHlavicka.oAplikaciaWin = Nothing
        Me.uPanelGridTimeTrakingHlavicka.PivotForm = Nothing
        Me.uPanelGridTimeTrakingHlavicka.PovolDragDropNaPaneli = False
        Me.uPanelGridTimeTrakingHlavicka.PriamaTlac = False
        Me.uPanelGridTimeTrakingHlavicka.RiadkovaEditacia = False
        Me.uPanelGridTimeTrakingHlavicka.RokVisible = False
        Me.uPanelGridTimeTrakingHlavicka.SchovavatTooBar = False
        Me.uPanelGridTimeTrakingHlavicka.SchovavatZalozku = False
        Me.uPanelGridTimeTrakingHlavicka.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(876, 446)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.uPanelGridTimeTrakingHlavicka
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(876, 253)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'BTimer1
        '
        '
        'UPanelGridTimeTrakingPolozky
        '
        Me.UPanelGridTimeTrakingPolozky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridTimeTrakingPolozky.DataSource = Nothing
        Me.UPanelGridTimeTrakingPolozky.DC_Postfix = ""
        Me.UPanelGridTimeTrakingPolozky.filteringUIContext = Nothing
        Me.UPanelGridTimeTrakingPolozky.GridID = Nothing
        Me.UPanelGridTimeTrakingPolozky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridTimeTrakingPolozky, "UPanelGridTimeTrakingPolozky")
        Me.UPanelGridTimeTrakingPolozky.Name = "UPanelGridTimeTrakingPolozky"
        Me.UPanelGridTimeTrakingPolozky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridTimeTrakingPolozky.NechcemNacitavatPohlady = False
        Me.UPanelGridTimeTrakingPolozky.NechcemSpravuFiltrov = False
        Me.UPanelGridTimeTrakingPolozky.NotSaveRestore = False
        Me.UPanelGridTimeTrakingPolozky.oAplikaciaData = Nothing
        Me.UPanelGridTimeTrakingPolozky.oAplikaciaWin = Nothing
        Me.UPanelGridTimeTrakingPolozky.PivotForm = Nothing
        Me.UPanelGridTimeTrakingPolozky.PovolDragDropNaPaneli = False
        Me.UPanelGridTimeTrakingPolozky.PriamaTlac = False
        Me.UPanelGridTimeTrakingPolozky.RiadkovaEditacia = False
        Me.UPanelGridTimeTrakingPolozky.RokVisible = False
        Me.UPanelGridTimeTrakingPolozky.SchovavatTooBar = False
        Me.UPanelGridTimeTrakingPolozky.SchovavatZalozku = False
        Me.UPanelGridTimeTrakingPolozky.Uow = Nothing
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridTimeTrakingPolozky
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 253)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(876, 193)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'GridTimeTrackHlavicka
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridTimeTrackHlavicka"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents uPanelGridTimeTrakingHlavicka As uPanelGridTimeTrakingHlavicka
    Friend WithEvents UPanelGridTimeTrakingPolozky As uPanelGridTimeTrakingHlavicka
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTimer1 As ObneDor.Fw.Win.bTimer
End Class
