<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridMobilneAlikacie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridMobilneAlikacie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGrid1MobilneZariadenia = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridMbilneAplikacie = New ObneDor.Fw.Win.uPanelGridMobilnaAplikacia()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGrid1MobilneZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridMbilneAplikacie)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGrid1MobilneZariadenia
        '
        Me.UPanelGrid1MobilneZariadenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGrid1MobilneZariadenia.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGrid1MobilneZariadenia, "UPanelGrid1MobilneZariadenia")
        Me.UPanelGrid1MobilneZariadenia.Name = "UPanelGrid1MobilneZariadenia"
        Me.UPanelGrid1MobilneZariadenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGrid1MobilneZariadenia.NechcemNacitavatPohlady = False
        Me.UPanelGrid1MobilneZariadenia.NechcemSpravuFiltrov = False
        Me.UPanelGrid1MobilneZariadenia.NotSaveRestore = False
        Me.UPanelGrid1MobilneZariadenia.oAplikaciaData = Nothing
        Me.UPanelGrid1MobilneZariadenia.oAplikaciaWin = Nothing
        Me.UPanelGrid1MobilneZariadenia.PivotForm = Nothing
        Me.UPanelGrid1MobilneZariadenia.PovolDragDropNaPaneli = False
        Me.UPanelGrid1MobilneZariadenia.RiadkovaEditacia = False
        Me.UPanelGrid1MobilneZariadenia.RokVisible = False
        Me.UPanelGrid1MobilneZariadenia.SchovavatTooBar = False
        Me.UPanelGrid1MobilneZariadenia.SchovavatZalozku = False
        Me.UPanelGrid1MobilneZariadenia.Uow = Nothing
        '
        'UPanelGridMbilneAplikacie
        '
        Me.UPanelGridMbilneAplikacie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridMbilneAplikacie.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridMbilneAplikacie, "UPanelGridMbilneAplikacie")
        Me.UPanelGridMbilneAplikacie.Name = "UPanelGridMbilneAplikacie"
        Me.UPanelGridMbilneAplikacie.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridMbilneAplikacie.NechcemNacitavatPohlady = False
        Me.UPanelGridMbilneAplikacie.NechcemSpravuFiltrov = False
        Me.UPanelGridMbilneAplikacie.NotSaveRestore = False
        Me.UPanelGridMbilneAplikacie.oAplikaciaData = Nothing
        Me.UPanelGridMbilneAplikacie.oAplikaciaWin = Nothing
        Me.UPanelGridMbilneAplikacie.PivotForm = Nothing
        Me.UPanelGridMbilneAplikacie.PovolDragDropNaPaneli = False
        Me.UPanelGridMbilneAplikacie.RiadkovaEditacia = False
        Me.UPanelGridMbilneAplikacie.RokVisible = False
        Me.UPanelGridMbilneAplikacie.SchovavatTooBar = False
        Me.UPanelGridMbilneAplikacie.SchovavatZalozku = False
        Me.UPanelGridMbilneAplikacie.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(696, 538)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridMbilneAplikacie
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(696, 248)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 248)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(696, 290)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = My.Resources.Resources.mobil
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(688, 257)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGrid1MobilneZariadenia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(688, 257)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'GridMobilneAlikacie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridMobilneAlikacie"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents UPanelGridMbilneAplikacie As uPanelGridMobilnaAplikacia
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents UPanelGrid1MobilneZariadenia As uPanelGrid
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
End Class
