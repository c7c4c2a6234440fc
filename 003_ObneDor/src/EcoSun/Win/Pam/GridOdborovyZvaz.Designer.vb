Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridOdborovyZvaz
    Inherits ObneDor.Fw.Win.bXtraForm
#Region "Windows Form Designer generated code"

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
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(GridOdborovyZvaz))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridOdborovyZvaz = New ObneDor.EcoSun.Win.Pam.uPanelGridPoistovna()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOdborovyZvaz)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridOdborovyZvaz
        '
        Me.UPanelGridOdborovyZvaz.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOdborovyZvaz.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridOdborovyZvaz, "UPanelGridOdborovyZvaz")
        Me.UPanelGridOdborovyZvaz.Name = "UPanelGridOdborovyZvaz"
        Me.UPanelGridOdborovyZvaz.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOdborovyZvaz.NechcemNacitavatPohlady = False
        Me.UPanelGridOdborovyZvaz.NotSaveRestore = False
        Me.UPanelGridOdborovyZvaz.oAplikaciaData = Nothing
        Me.UPanelGridOdborovyZvaz.oAplikaciaWin = Nothing
        Me.UPanelGridOdborovyZvaz.PivotForm = Nothing
        Me.UPanelGridOdborovyZvaz.RokVisible = False
        Me.UPanelGridOdborovyZvaz.SchovavatTooBar = False
        Me.UPanelGridOdborovyZvaz.SchovavatZalozku = False
        Me.UPanelGridOdborovyZvaz.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New Size(584, 362)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridOdborovyZvaz
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New Size(584, 362)
        Me.LayoutControlItem1.TextSize = New Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridOdborovyZvaz
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridOdborovyZvaz"
        CType(Me.BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridOdborovyZvaz As uPanelGridPoistovna
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
