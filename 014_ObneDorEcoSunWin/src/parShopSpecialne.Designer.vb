Imports ObneDor.Fw.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parShopSpecialne
    Inherits _parEcoSun

    'Overrides sub Dispose because Form overrides Dispose
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje Návrhár Windows Form
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: nasledovný postup vyžaduje Návrhár systému Windows Form.
    'Môže sa upraviť pomocou návrhára systému Windows Form.  
    'Neupravovať pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parShopSpecialne))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.PropertyDescriptionControlPocitac = New DevExpress.XtraVerticalGrid.PropertyDescriptionControl()
        Me.PropertyGridControlPocitac = New ObneDor.Fw.Win.bPropertyGridControl()
        Me.PropertyGridControlGlobal = New ObneDor.Fw.Win.bPropertyGridControl()
        Me.PropertyDescriptionControlGlobal = New DevExpress.XtraVerticalGrid.PropertyDescriptionControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.BSplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.PropertyGridControlPocitac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PropertyGridControlGlobal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.PropertyDescriptionControlPocitac)
        Me.BLayoutControl1.Controls.Add(Me.PropertyGridControlPocitac)
        Me.BLayoutControl1.Controls.Add(Me.PropertyGridControlGlobal)
        Me.BLayoutControl1.Controls.Add(Me.PropertyDescriptionControlGlobal)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(354, 306, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'PropertyDescriptionControlPocitac
        '
        resources.ApplyResources(Me.PropertyDescriptionControlPocitac, "PropertyDescriptionControlPocitac")
        Me.PropertyDescriptionControlPocitac.Name = "PropertyDescriptionControlPocitac"
        Me.PropertyDescriptionControlPocitac.StyleController = Me.BLayoutControl1
        Me.PropertyDescriptionControlPocitac.TabStop = False
        '
        'PropertyGridControlPocitac
        '
        Me.PropertyGridControlPocitac.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PropertyGridControlPocitac, "PropertyGridControlPocitac")
        Me.PropertyGridControlPocitac.Name = "PropertyGridControlPocitac"
        Me.PropertyGridControlPocitac.OptionsView.AllowReadOnlyRowAppearance = DevExpress.Utils.DefaultBoolean.[True]
        '
        'PropertyGridControlGlobal
        '
        Me.PropertyGridControlGlobal.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PropertyGridControlGlobal, "PropertyGridControlGlobal")
        Me.PropertyGridControlGlobal.Name = "PropertyGridControlGlobal"
        Me.PropertyGridControlGlobal.OptionsView.AllowReadOnlyRowAppearance = DevExpress.Utils.DefaultBoolean.[True]
        '
        'PropertyDescriptionControlGlobal
        '
        resources.ApplyResources(Me.PropertyDescriptionControlGlobal, "PropertyDescriptionControlGlobal")
        Me.PropertyDescriptionControlGlobal.Name = "PropertyDescriptionControlGlobal"
        Me.PropertyDescriptionControlGlobal.StyleController = Me.BLayoutControl1
        Me.PropertyDescriptionControlGlobal.TabStop = False
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.BSplitterItem1, Me.BSplitterItem2})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(520, 462)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PropertyGridControlPocitac
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(520, 220)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.PropertyDescriptionControlPocitac
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 230)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(520, 36)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 220)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(520, 10)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.PropertyGridControlGlobal
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 276)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(520, 142)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.PropertyDescriptionControlGlobal
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 428)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(520, 34)
        Me.LayoutControlItem4.TextVisible = False
        '
        'BSplitterItem1
        '
        Me.BSplitterItem1.Location = New System.Drawing.Point(0, 266)
        Me.BSplitterItem1.Name = "BSplitterItem1"
        Me.BSplitterItem1.Size = New System.Drawing.Size(520, 10)
        '
        'BSplitterItem2
        '
        Me.BSplitterItem2.Location = New System.Drawing.Point(0, 418)
        Me.BSplitterItem2.Name = "BSplitterItem2"
        Me.BSplitterItem2.Size = New System.Drawing.Size(520, 10)
        '
        'parShopSpecialne
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parShopSpecialne"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.PropertyGridControlPocitac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PropertyGridControlGlobal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents PropertyDescriptionControlPocitac As DevExpress.XtraVerticalGrid.PropertyDescriptionControl
    Friend WithEvents PropertyGridControlPocitac As bPropertyGridControl
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents SplitterItem1 As bSplitterItem
    Friend WithEvents PropertyGridControlGlobal As bPropertyGridControl
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents PropertyDescriptionControlGlobal As DevExpress.XtraVerticalGrid.PropertyDescriptionControl
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BSplitterItem1 As bSplitterItem
    Friend WithEvents BSplitterItem2 As bSplitterItem
End Class
