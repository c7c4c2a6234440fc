Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelTabReviznaSprava
    Inherits Fw.Win.bPanelData

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelTabReviznaSprava))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New Fw.Win.bXtraTabControl()
        Me.Zaver = New Fw.Win.bXtraTabPage()
        Me.Uvod = New Fw.Win.bXtraTabPage()
        Me.Kapitola1 = New Fw.Win.bXtraTabPage()
        Me.Kapitola2 = New Fw.Win.bXtraTabPage()
        Me.Kapitola3 = New Fw.Win.bXtraTabPage()
        Me.Kapitola4 = New Fw.Win.bXtraTabPage()
        Me.Kapitola5 = New Fw.Win.bXtraTabPage()
        Me.Kapitola6 = New Fw.Win.bXtraTabPage()
        Me.Kapitola7 = New Fw.Win.bXtraTabPage()
        Me.Kapitola8 = New Fw.Win.bXtraTabPage()
        Me.XtraTabPage11 = New Fw.Win.bXtraTabPage()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.UPanelRichEditReviznaSprava1 = New uPanelRichEditReviznaSprava()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BXtraTabControl1
        '
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.SelectedTabPage = Me.XtraTabPage11
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Uvod, Me.Kapitola1, Me.Kapitola2, Me.Kapitola3, Me.Kapitola4, Me.Kapitola5, Me.Kapitola6, Me.Kapitola7, Me.Kapitola8, Me.Zaver, Me.XtraTabPage11})
        '
        'Zaver
        '
        Me.Zaver.Name = "Zaver"
        resources.ApplyResources(Me.Zaver, "Zaver")
        '
        'Uvod
        '
        Me.Uvod.Name = "Uvod"
        resources.ApplyResources(Me.Uvod, "Uvod")
        '
        'Kapitola1
        '
        Me.Kapitola1.Name = "Kapitola1"
        resources.ApplyResources(Me.Kapitola1, "Kapitola1")
        '
        'Kapitola2
        '
        Me.Kapitola2.Name = "Kapitola2"
        resources.ApplyResources(Me.Kapitola2, "Kapitola2")
        '
        'Kapitola3
        '
        Me.Kapitola3.Name = "Kapitola3"
        resources.ApplyResources(Me.Kapitola3, "Kapitola3")
        Me.Kapitola3.UseWaitCursor = True
        '
        'Kapitola4
        '
        Me.Kapitola4.Name = "Kapitola4"
        resources.ApplyResources(Me.Kapitola4, "Kapitola4")
        '
        'Kapitola5
        '
        Me.Kapitola5.Name = "Kapitola5"
        resources.ApplyResources(Me.Kapitola5, "Kapitola5")
        '
        'Kapitola6
        '
        Me.Kapitola6.Name = "Kapitola6"
        resources.ApplyResources(Me.Kapitola6, "Kapitola6")
        '
        'Kapitola7
        '
        Me.Kapitola7.Name = "Kapitola7"
        resources.ApplyResources(Me.Kapitola7, "Kapitola7")
        '
        'Kapitola8
        '
        Me.Kapitola8.Name = "Kapitola8"
        resources.ApplyResources(Me.Kapitola8, "Kapitola8")
        '
        'XtraTabPage11
        '
        Me.XtraTabPage11.Name = "XtraTabPage11"
        resources.ApplyResources(Me.XtraTabPage11, "XtraTabPage11")
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(804, 37)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BXtraTabControl1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(804, 37)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'UPanelRichEditReviznaSprava1
        '
        resources.ApplyResources(Me.UPanelRichEditReviznaSprava1, "UPanelRichEditReviznaSprava1")
        Me.UPanelRichEditReviznaSprava1.Name = "UPanelRichEditReviznaSprava1"
        Me.Controls.Add(Me.UPanelRichEditReviznaSprava1)
        '
        'uPanelTabReviznaSprava
        '
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelTabReviznaSprava"
        resources.ApplyResources(Me, "$this")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents Uvod As Fw.Win.bXtraTabPage
    Friend WithEvents Kapitola1 As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents Kapitola2 As Fw.Win.bXtraTabPage
    Friend WithEvents Kapitola3 As Fw.Win.bXtraTabPage
    Friend WithEvents Kapitola4 As Fw.Win.bXtraTabPage
    Friend WithEvents Kapitola5 As Fw.Win.bXtraTabPage
    Friend WithEvents Kapitola6 As Fw.Win.bXtraTabPage
    Friend WithEvents Kapitola7 As Fw.Win.bXtraTabPage
    Friend WithEvents Kapitola8 As Fw.Win.bXtraTabPage
    Friend WithEvents Zaver As Fw.Win.bXtraTabPage
    Friend WithEvents XtraTabPage11 As Fw.Win.bXtraTabPage
    Friend WithEvents UPanelRichEditReviznaSprava1 As uPanelRichEditReviznaSprava
End Class
End Namespace
