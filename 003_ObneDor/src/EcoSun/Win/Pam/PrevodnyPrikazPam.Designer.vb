Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrevodnyPrikazPam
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
        Me.UPanelGridPrevodnyPrikaz1 = New ObneDor.EcoSun.Win.Pam.uPanelGridPrevodnyPrikaz()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrevodnyPrikaz1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(670, 432)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridPrevodnyPrikaz1
        '
        Me.UPanelGridPrevodnyPrikaz1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrevodnyPrikaz1.DataSource = Nothing
        Me.UPanelGridPrevodnyPrikaz1.LinqIFSource = Nothing
        Me.UPanelGridPrevodnyPrikaz1.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridPrevodnyPrikaz1.Name = "UPanelGridPrevodnyPrikaz1"
        Me.UPanelGridPrevodnyPrikaz1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrevodnyPrikaz1.NechcemNacitavatPohlady = False
        Me.UPanelGridPrevodnyPrikaz1.NechcemSpravuFiltrov = False
        Me.UPanelGridPrevodnyPrikaz1.NotSaveRestore = False
        Me.UPanelGridPrevodnyPrikaz1.oAplikaciaData = Nothing
        Me.UPanelGridPrevodnyPrikaz1.oAplikaciaWin = Nothing
        Me.UPanelGridPrevodnyPrikaz1.PivotForm = Nothing
        Me.UPanelGridPrevodnyPrikaz1.PovolDragDropNaPaneli = False
        Me.UPanelGridPrevodnyPrikaz1.PriamaTlac = False
        Me.UPanelGridPrevodnyPrikaz1.RiadkovaEditacia = False
        Me.UPanelGridPrevodnyPrikaz1.RokVisible = False
        Me.UPanelGridPrevodnyPrikaz1.SchovavatTooBar = False
        Me.UPanelGridPrevodnyPrikaz1.SchovavatZalozku = False
        Me.UPanelGridPrevodnyPrikaz1.Size = New System.Drawing.Size(660, 422)
        Me.UPanelGridPrevodnyPrikaz1.TabIndex = 4
        Me.UPanelGridPrevodnyPrikaz1.Uow = Nothing
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(670, 432)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPrevodnyPrikaz1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(670, 432)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'PrevodnyPrikazPam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(670, 432)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "PrevodnyPrikazPam"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPrevodnyPrikaz1 As ObneDor.EcoSun.Win.Pam.uPanelGridPrevodnyPrikaz
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
