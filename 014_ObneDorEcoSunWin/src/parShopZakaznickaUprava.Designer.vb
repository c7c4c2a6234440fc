<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parShopZakaznickaUprava
    Inherits ObneDor.EcoSun.Win._parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parShopZakaznickaUprava))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.PropertyDescriptionControlUzivatel = New DevExpress.XtraVerticalGrid.PropertyDescriptionControl()
        Me.BPropertyGridControlUzivatel = New ObneDor.Fw.Win.bPropertyGridControl()
        Me.PropertyDescriptionControlGlobal = New DevExpress.XtraVerticalGrid.PropertyDescriptionControl()
        Me.BPropertyGridControlGlobal = New ObneDor.Fw.Win.bPropertyGridControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BPropertyGridControlUzivatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPropertyGridControlGlobal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.PropertyDescriptionControlUzivatel)
        Me.BLayoutControl1.Controls.Add(Me.BPropertyGridControlUzivatel)
        Me.BLayoutControl1.Controls.Add(Me.PropertyDescriptionControlGlobal)
        Me.BLayoutControl1.Controls.Add(Me.BPropertyGridControlGlobal)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1282, 242, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        '
        'PropertyDescriptionControlUzivatel
        '
        resources.ApplyResources(Me.PropertyDescriptionControlUzivatel, "PropertyDescriptionControlUzivatel")
        Me.PropertyDescriptionControlUzivatel.Name = "PropertyDescriptionControlUzivatel"
        Me.PropertyDescriptionControlUzivatel.TabStop = False
        '
        'BPropertyGridControlUzivatel
        '
        Me.BPropertyGridControlUzivatel.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.BPropertyGridControlUzivatel, "BPropertyGridControlUzivatel")
        Me.BPropertyGridControlUzivatel.Name = "BPropertyGridControlUzivatel"
        '
        'PropertyDescriptionControlGlobal
        '
        resources.ApplyResources(Me.PropertyDescriptionControlGlobal, "PropertyDescriptionControlGlobal")
        Me.PropertyDescriptionControlGlobal.Name = "PropertyDescriptionControlGlobal"
        Me.PropertyDescriptionControlGlobal.TabStop = False
        '
        'BPropertyGridControlGlobal
        '
        resources.ApplyResources(Me.BPropertyGridControlGlobal, "BPropertyGridControlGlobal")
        Me.BPropertyGridControlGlobal.Name = "BPropertyGridControlGlobal"
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.BLayoutControlItem1, Me.LayoutControlItem2, Me.BLayoutControlItem2})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(626, 579)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BPropertyGridControlGlobal
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(626, 297)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BPropertyGridControlUzivatel
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 357)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(626, 162)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.PropertyDescriptionControlGlobal
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 297)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 60)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(110, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(626, 60)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.PropertyDescriptionControlUzivatel
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 519)
        Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(0, 60)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(110, 60)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(626, 60)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'parShopZakaznickaUprava
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parShopZakaznickaUprava"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BPropertyGridControlUzivatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPropertyGridControlGlobal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents PropertyDescriptionControlGlobal As DevExpress.XtraVerticalGrid.PropertyDescriptionControl
    Friend WithEvents BPropertyGridControlGlobal As ObneDor.Fw.Win.bPropertyGridControl
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BPropertyGridControlUzivatel As ObneDor.Fw.Win.bPropertyGridControl
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents PropertyDescriptionControlUzivatel As DevExpress.XtraVerticalGrid.PropertyDescriptionControl
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
