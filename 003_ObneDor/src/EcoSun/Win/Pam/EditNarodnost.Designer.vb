Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditNarodnost
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditNarodnost))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControl1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.BLayoutControl1.SuspendLayout
        CType(Me.BTextEditNazov.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BTextEditKod.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlGroup1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem4,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = false
        Me.BarHlavny.OptionsBar.DisableCustomization = true
        Me.BarHlavny.OptionsBar.DrawDragBorder = false
        Me.BarHlavny.OptionsBar.UseWholeRow = true
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKod)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = false
        Me.BLayoutControl1.OptionsView.UseSkinIndents = false
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterMoveNextControl = true
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = true
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"),System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterMoveNextControl = true
        Me.BTextEditKod.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditKod, "BTextEditKod")
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditKod.Properties.AppearanceDisabled.ForeColor"),System.Drawing.Color)
        Me.BTextEditKod.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BTextEditKod.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = false
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0,0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(403,60)
        Me.LayoutControlGroup1.TextVisible = false
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0,0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(201,60)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(30,13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(201,0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(202,60)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(30,13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0,0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(201,30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(54,13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(201,0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(201,30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(54,13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'EditNarodnost
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditNarodnost"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BLayoutControl1,System.ComponentModel.ISupportInitialize).EndInit
        Me.BLayoutControl1.ResumeLayout(false)
        CType(Me.BTextEditNazov.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BTextEditKod.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem4,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl

    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup

    Friend WithEvents BTextEditKod As ObneDor.Fw.Win.bTextEdit

    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem


    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit

    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem

    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
