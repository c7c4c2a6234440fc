Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZdrojoveDokladyUD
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
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabVE = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPokladna = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabBanka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabFV = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabFD = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPDFV = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPDFD = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabUhrFV = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabUhrFD = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabUhrPFV = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabUhrPFD = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPE = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabVI = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPI = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl2.SuspendLayout()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(12, 12)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.tabVE
        Me.BXtraTabControl1.Size = New System.Drawing.Size(884, 467)
        Me.BXtraTabControl1.TabIndex = 0
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPokladna, Me.tabBanka, Me.tabFV, Me.tabFD, Me.tabPDFV, Me.tabPDFD, Me.tabUhrFV, Me.tabUhrFD, Me.tabUhrPFV, Me.tabUhrPFD, Me.tabVE, Me.tabPE, Me.tabVI, Me.tabPI})
        Me.BXtraTabControl1.TabStop = False
        '
        'tabVE
        '
        Me.tabVE.Name = "tabVE"
        Me.tabVE.PageVisible = False
        Me.tabVE.PageVisibleByUser = True
        Me.tabVE.PageVisibleOnFirstStart = True
        Me.tabVE.RefreshPanelDataOnDeactivate = False
        Me.tabVE.Size = New System.Drawing.Size(878, 439)
        Me.tabVE.Text = "VE"
        Me.tabVE.Visibility = True
        '
        'tabPokladna
        '
        Me.tabPokladna.Name = "tabPokladna"
        Me.tabPokladna.PageVisible = False
        Me.tabPokladna.PageVisibleByUser = True
        Me.tabPokladna.PageVisibleOnFirstStart = True
        Me.tabPokladna.RefreshPanelDataOnDeactivate = False
        Me.tabPokladna.Size = New System.Drawing.Size(878, 439)
        Me.tabPokladna.Text = "Pokladňa"
        Me.tabPokladna.Visibility = True
        '
        'tabBanka
        '
        Me.tabBanka.Name = "tabBanka"
        Me.tabBanka.PageVisible = False
        Me.tabBanka.PageVisibleByUser = True
        Me.tabBanka.PageVisibleOnFirstStart = True
        Me.tabBanka.RefreshPanelDataOnDeactivate = False
        Me.tabBanka.Size = New System.Drawing.Size(878, 439)
        Me.tabBanka.Text = "Banka"
        Me.tabBanka.Visibility = True
        '
        'tabFV
        '
        Me.tabFV.Name = "tabFV"
        Me.tabFV.PageVisible = False
        Me.tabFV.PageVisibleByUser = True
        Me.tabFV.PageVisibleOnFirstStart = True
        Me.tabFV.RefreshPanelDataOnDeactivate = False
        Me.tabFV.Size = New System.Drawing.Size(878, 439)
        Me.tabFV.Text = "FV"
        Me.tabFV.Visibility = True
        '
        'tabFD
        '
        Me.tabFD.Name = "tabFD"
        Me.tabFD.PageVisible = False
        Me.tabFD.PageVisibleByUser = True
        Me.tabFD.PageVisibleOnFirstStart = True
        Me.tabFD.RefreshPanelDataOnDeactivate = False
        Me.tabFD.Size = New System.Drawing.Size(878, 439)
        Me.tabFD.Text = "FD"
        Me.tabFD.Visibility = True
        '
        'tabPDFV
        '
        Me.tabPDFV.Name = "tabPDFV"
        Me.tabPDFV.PageVisible = False
        Me.tabPDFV.PageVisibleByUser = True
        Me.tabPDFV.PageVisibleOnFirstStart = True
        Me.tabPDFV.RefreshPanelDataOnDeactivate = False
        Me.tabPDFV.Size = New System.Drawing.Size(878, 439)
        Me.tabPDFV.Text = "PDFV"
        Me.tabPDFV.Visibility = True
        '
        'tabPDFD
        '
        Me.tabPDFD.Name = "tabPDFD"
        Me.tabPDFD.PageVisible = False
        Me.tabPDFD.PageVisibleByUser = True
        Me.tabPDFD.PageVisibleOnFirstStart = True
        Me.tabPDFD.RefreshPanelDataOnDeactivate = False
        Me.tabPDFD.Size = New System.Drawing.Size(878, 439)
        Me.tabPDFD.Text = "PDFD"
        Me.tabPDFD.Visibility = True
        '
        'tabUhrFV
        '
        Me.tabUhrFV.Name = "tabUhrFV"
        Me.tabUhrFV.PageVisible = False
        Me.tabUhrFV.PageVisibleByUser = True
        Me.tabUhrFV.PageVisibleOnFirstStart = True
        Me.tabUhrFV.RefreshPanelDataOnDeactivate = False
        Me.tabUhrFV.Size = New System.Drawing.Size(878, 439)
        Me.tabUhrFV.Text = "Úhrady FV"
        Me.tabUhrFV.Visibility = True
        '
        'tabUhrFD
        '
        Me.tabUhrFD.Name = "tabUhrFD"
        Me.tabUhrFD.PageVisible = False
        Me.tabUhrFD.PageVisibleByUser = True
        Me.tabUhrFD.PageVisibleOnFirstStart = True
        Me.tabUhrFD.RefreshPanelDataOnDeactivate = False
        Me.tabUhrFD.Size = New System.Drawing.Size(878, 439)
        Me.tabUhrFD.Text = "Úhrady FD"
        Me.tabUhrFD.Visibility = True
        '
        'tabUhrPFV
        '
        Me.tabUhrPFV.Name = "tabUhrPFV"
        Me.tabUhrPFV.PageVisible = False
        Me.tabUhrPFV.PageVisibleByUser = True
        Me.tabUhrPFV.PageVisibleOnFirstStart = True
        Me.tabUhrPFV.RefreshPanelDataOnDeactivate = False
        Me.tabUhrPFV.Size = New System.Drawing.Size(878, 439)
        Me.tabUhrPFV.Text = "Úhrady PFV"
        Me.tabUhrPFV.Visibility = True
        '
        'tabUhrPFD
        '
        Me.tabUhrPFD.Name = "tabUhrPFD"
        Me.tabUhrPFD.PageVisible = False
        Me.tabUhrPFD.PageVisibleByUser = True
        Me.tabUhrPFD.PageVisibleOnFirstStart = True
        Me.tabUhrPFD.RefreshPanelDataOnDeactivate = False
        Me.tabUhrPFD.Size = New System.Drawing.Size(878, 439)
        Me.tabUhrPFD.Text = "Úhrady PFD"
        Me.tabUhrPFD.Visibility = True
        '
        'tabPE
        '
        Me.tabPE.Name = "tabPE"
        Me.tabPE.PageVisible = False
        Me.tabPE.PageVisibleByUser = True
        Me.tabPE.PageVisibleOnFirstStart = True
        Me.tabPE.RefreshPanelDataOnDeactivate = False
        Me.tabPE.Size = New System.Drawing.Size(878, 439)
        Me.tabPE.Text = "PE"
        Me.tabPE.Visibility = True
        '
        'tabVI
        '
        Me.tabVI.Name = "tabVI"
        Me.tabVI.PageVisible = False
        Me.tabVI.PageVisibleByUser = True
        Me.tabVI.PageVisibleOnFirstStart = True
        Me.tabVI.RefreshPanelDataOnDeactivate = False
        Me.tabVI.Size = New System.Drawing.Size(878, 439)
        Me.tabVI.Text = "VI"
        Me.tabVI.Visibility = True
        '
        'tabPI
        '
        Me.tabPI.Name = "tabPI"
        Me.tabPI.PageVisible = False
        Me.tabPI.PageVisibleByUser = False
        Me.tabPI.PageVisibleOnFirstStart = True
        Me.tabPI.RefreshPanelDataOnDeactivate = False
        Me.tabPI.Size = New System.Drawing.Size(878, 439)
        Me.tabPI.Text = "PI"
        Me.tabPI.Visibility = True
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.Root = Me.LayoutControlGroup2
        Me.BLayoutControl2.Size = New System.Drawing.Size(908, 491)
        Me.BLayoutControl2.TabIndex = 1
        Me.BLayoutControl2.Text = "BLayoutControl2"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(908, 491)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BXtraTabControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(888, 471)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'ZdrojoveDokladyUD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(908, 491)
        Me.Controls.Add(Me.BLayoutControl2)
        Me.Name = "ZdrojoveDokladyUD"
        Me.Text = "Zdrojové doklady k účtovnému dokladu"
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BXtraTabControl1 As bXtraTabControl
    Friend WithEvents tabVE As bXtraTabPage
    Friend WithEvents tabPE As bXtraTabPage
    Friend WithEvents tabVI As bXtraTabPage
    Friend WithEvents tabPI As bXtraTabPage
    Friend WithEvents tabFV As bXtraTabPage
    Friend WithEvents tabFD As bXtraTabPage
    Friend WithEvents tabPDFV As bXtraTabPage
    Friend WithEvents tabPDFD As bXtraTabPage
    Friend WithEvents tabUhrFV As bXtraTabPage
    Friend WithEvents tabUhrFD As bXtraTabPage
    Friend WithEvents tabUhrPFV As bXtraTabPage
    Friend WithEvents tabUhrPFD As bXtraTabPage
    Friend WithEvents tabPokladna As bXtraTabPage
    Friend WithEvents tabBanka As bXtraTabPage
    Friend WithEvents BLayoutControl2 As bLayoutControl
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
End Class
End Namespace
