<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditDefiniciaPrehliadkyUTZ
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDefiniciaPrehliadkyUTZ))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditInterval = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXnoPrehliadka = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditInterval.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPrehliadka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(384, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditInterval)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPrehliadka)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(384, 61)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEditInterval
        '
        Me.BCalcEditInterval.EnterIndex = 0
        Me.BCalcEditInterval.EnterStop = False
        Me.BCalcEditInterval.HodnotaAutomatickyPamatat = False
        Me.BCalcEditInterval.Location = New System.Drawing.Point(59, 35)
        Me.BCalcEditInterval.MenuManager = Me.BarManagerEdit
        Me.BCalcEditInterval.Name = "BCalcEditInterval"
        Me.BCalcEditInterval.NemenitDisabledColor = False
        Me.BCalcEditInterval.NezobrazovatKalkulacku = True
        Me.BCalcEditInterval.NezobrazovatNulu = False
        Me.BCalcEditInterval.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditInterval.Size = New System.Drawing.Size(63, 20)
        Me.BCalcEditInterval.StyleController = Me.BLayoutControl1
        Me.BCalcEditInterval.TabIndex = 5
        Me.BCalcEditInterval.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXnoPrehliadka
        '
        Me.BLookUpEditXnoPrehliadka.DajLenPrezeranie = False
        Me.BLookUpEditXnoPrehliadka.DetailMember = Nothing
        Me.BLookUpEditXnoPrehliadka.EditValueObject = Nothing
        Me.BLookUpEditXnoPrehliadka.EnterIndex = 0
        Me.BLookUpEditXnoPrehliadka.EnterStop = False
        Me.BLookUpEditXnoPrehliadka.Funkcie = Nothing
        Me.BLookUpEditXnoPrehliadka.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoPrehliadka.Location = New System.Drawing.Point(59, 5)
        Me.BLookUpEditXnoPrehliadka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPrehliadka.Name = "BLookUpEditXnoPrehliadka"
        Me.BLookUpEditXnoPrehliadka.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPrehliadka.NoUpAndDown = True
        Me.BLookUpEditXnoPrehliadka.ParentObject = Nothing
        Me.BLookUpEditXnoPrehliadka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoPrehliadka.Size = New System.Drawing.Size(320, 20)
        Me.BLookUpEditXnoPrehliadka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPrehliadka.TabIndex = 4
        Me.BLookUpEditXnoPrehliadka.VypniEditTlacitka = True
        Me.BLookUpEditXnoPrehliadka.VypniGridTlacitko = False
        Me.BLookUpEditXnoPrehliadka.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(384, 61)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXnoPrehliadka
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(384, 30)
        Me.LayoutControlItem1.Text = "Prehliadka"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(49, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(127, 30)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(257, 31)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditInterval
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(127, 31)
        Me.LayoutControlItem2.Text = "Interval"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(49, 13)
        '
        'EditDefiniciaPrehliadkyUTZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(384, 136)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditDefiniciaPrehliadkyUTZ"
        Me.Text = "Harmonogram prehliadky"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditInterval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPrehliadka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXnoPrehliadka As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditInterval As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
