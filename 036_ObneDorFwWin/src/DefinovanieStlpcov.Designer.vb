<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DefinovanieStlpcov
    Inherits bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DefinovanieStlpcov))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelTreeStlpce1 = New ObneDor.Fw.Win.uPanelTreeStlpce()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemTabulka = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTabulka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelTreeStlpce1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelTreeStlpce1
        '
        resources.ApplyResources(Me.UPanelTreeStlpce1, "UPanelTreeStlpce1")
        Me.UPanelTreeStlpce1.Name = "UPanelTreeStlpce1"
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTabulka})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(852, 464)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemTabulka
        '
        Me.LayoutControlItemTabulka.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItemTabulka.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItemTabulka.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemTabulka.Control = Me.UPanelTreeStlpce1
        resources.ApplyResources(Me.LayoutControlItemTabulka, "LayoutControlItemTabulka")
        Me.LayoutControlItemTabulka.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemTabulka.Name = "LayoutControlItemTabulka"
        Me.LayoutControlItemTabulka.Size = New System.Drawing.Size(852, 464)
        Me.LayoutControlItemTabulka.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItemTabulka.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemTabulka.TextVisible = False
        '
        'DefinovanieStlpcov
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "DefinovanieStlpcov"
        Me.Opacity = 0R
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTabulka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents UPanelTreeStlpce1 As uPanelTreeStlpce
    Friend WithEvents LayoutControlItemTabulka As bLayoutControlItem
End Class
