Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPredkontaciaDoklad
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
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelPredkontacie1 = New ObneDor.EcoSun.Win.Fenrevel.uPanelPredkontacie()
        Me.UPanelPredajPol1 = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridPol()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 509)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(660, 44)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelPredkontacie1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelPredajPol1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(505, 464, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(660, 478)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelPredkontacie1
        '
        Me.UPanelPredkontacie1.Location = New System.Drawing.Point(5, 197)
        Me.UPanelPredkontacie1.Name = "UPanelPredkontacie1"
        Me.UPanelPredkontacie1.Size = New System.Drawing.Size(650, 276)
        Me.UPanelPredkontacie1.TabIndex = 5
        '
        'UPanelPredajPol1
        '
        Me.UPanelPredajPol1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelPredajPol1.ChangeColumnsDict = Nothing
        Me.UPanelPredajPol1.DataSource = Nothing
        Me.UPanelPredajPol1.DC_Postfix = ""
        Me.UPanelPredajPol1.filteringUIContext = Nothing
        Me.UPanelPredajPol1.FormatColumnsDict = Nothing
        Me.UPanelPredajPol1.GridID = Nothing
        Me.UPanelPredajPol1.IsLinqDatasource = False
        Me.UPanelPredajPol1.LinqIFSource = Nothing
        Me.UPanelPredajPol1.Location = New System.Drawing.Point(5, 5)
        Me.UPanelPredajPol1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelPredajPol1.MaSumary = False
        Me.UPanelPredajPol1.Name = "UPanelPredajPol1"
        Me.UPanelPredajPol1.NazovPracovnehoPrvku = Nothing
        Me.UPanelPredajPol1.NechcemNacitavatPohlady = False
        Me.UPanelPredajPol1.NechcemSpravuFiltrov = False
        Me.UPanelPredajPol1.NotSaveRestore = False
        Me.UPanelPredajPol1.oAplikaciaData = Nothing
        Me.UPanelPredajPol1.oAplikaciaWin = Nothing
        Me.UPanelPredajPol1.ObdobiePanelu = Nothing
        Me.UPanelPredajPol1.PivotForm = Nothing
        Me.UPanelPredajPol1.PovolDragDropNaPaneli = False
        Me.UPanelPredajPol1.PriamaTlac = False
        Me.UPanelPredajPol1.RiadkovaEditacia = False
        Me.UPanelPredajPol1.RokVisible = False
        Me.UPanelPredajPol1.SchovavatTooBar = False
        Me.UPanelPredajPol1.SchovavatZalozku = False
        Me.UPanelPredajPol1.Size = New System.Drawing.Size(650, 177)
        Me.UPanelPredajPol1.TabIndex = 4
        Me.UPanelPredajPol1.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(660, 478)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelPredajPol1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(660, 187)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelPredkontacie1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(660, 286)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 187)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(660, 5)
        '
        'EditPredkontaciaDoklad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(660, 553)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPredkontaciaDoklad"
        Me.Text = "Predkontácia položiek dokladu"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelPredajPol1 As ObneDor.EcoSun.Win.Fenrevel.uPanelGridPol
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelPredkontacie1 As ObneDor.EcoSun.Win.Fenrevel.uPanelPredkontacie
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
End Class
End Namespace
