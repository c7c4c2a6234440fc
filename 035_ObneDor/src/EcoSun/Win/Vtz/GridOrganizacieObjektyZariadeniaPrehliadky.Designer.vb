Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridOrganizacieObjektyZariadeniaPrehliadky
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridOrganizacieObjektyZariadeniaPrehliadky))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridPrehliadky = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.UPanelGridZariadenie = New ObneDor.EcoSun.Win.uPanelGridZariadenie()
        Me.UPanelGridObjekt = New ObneDor.EcoSun.Win.Vtz.uPanelGridObjekt()
        Me.UPanelGridOrganizacia = New ObneDor.EcoSun.Win.uPanelGridOrganizacia()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.SplitterItem3 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridObjekt)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOrganizacia)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(496, 212, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor = System.Drawing.Color.LightGray
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 562)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridPrehliadky
        '
        Me.UPanelGridPrehliadky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrehliadky.DataSource = Nothing
        Me.UPanelGridPrehliadky.Location = New System.Drawing.Point(402, 275)
        Me.UPanelGridPrehliadky.Name = "UPanelGridPrehliadky"
        Me.UPanelGridPrehliadky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrehliadky.NechcemNacitavatPohlady = False
        Me.UPanelGridPrehliadky.NechcemSpravuFiltrov = False
        Me.UPanelGridPrehliadky.NotSaveRestore = False
        Me.UPanelGridPrehliadky.oAplikaciaData = Nothing
        Me.UPanelGridPrehliadky.oAplikaciaWin = Nothing
        Me.UPanelGridPrehliadky.PivotForm = Nothing
        Me.UPanelGridPrehliadky.PovolDragDropNaPaneli = False
        Me.UPanelGridPrehliadky.RiadkovaEditacia = False
        Me.UPanelGridPrehliadky.RokVisible = False
        Me.UPanelGridPrehliadky.SchovavatTooBar = False
        Me.UPanelGridPrehliadky.SchovavatZalozku = True
        Me.UPanelGridPrehliadky.Size = New System.Drawing.Size(377, 282)
        Me.UPanelGridPrehliadky.TabIndex = 7
        Me.UPanelGridPrehliadky.Uow = Nothing
        '
        'UPanelGridZariadenie
        '
        Me.UPanelGridZariadenie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadenie.DataSource = Nothing
        Me.UPanelGridZariadenie.Location = New System.Drawing.Point(5, 275)
        Me.UPanelGridZariadenie.Name = "UPanelGridZariadenie"
        Me.UPanelGridZariadenie.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadenie.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadenie.NechcemSpravuFiltrov = False
        Me.UPanelGridZariadenie.NotSaveRestore = False
        Me.UPanelGridZariadenie.oAplikaciaData = Nothing
        Me.UPanelGridZariadenie.oAplikaciaWin = Nothing
        Me.UPanelGridZariadenie.PivotForm = Nothing
        Me.UPanelGridZariadenie.PovolDragDropNaPaneli = False
        Me.UPanelGridZariadenie.RiadkovaEditacia = False
        Me.UPanelGridZariadenie.RokVisible = False
        Me.UPanelGridZariadenie.SchovavatTooBar = False
        Me.UPanelGridZariadenie.SchovavatZalozku = True
        Me.UPanelGridZariadenie.Size = New System.Drawing.Size(382, 282)
        Me.UPanelGridZariadenie.TabIndex = 6
        Me.UPanelGridZariadenie.Uow = Nothing
        '
        'UPanelGridObjekt
        '
        Me.UPanelGridObjekt.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridObjekt.DataSource = Nothing
        Me.UPanelGridObjekt.Location = New System.Drawing.Point(402, 23)
        Me.UPanelGridObjekt.Name = "UPanelGridObjekt"
        Me.UPanelGridObjekt.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridObjekt.NechcemNacitavatPohlady = False
        Me.UPanelGridObjekt.NechcemSpravuFiltrov = False
        Me.UPanelGridObjekt.NotSaveRestore = False
        Me.UPanelGridObjekt.oAplikaciaData = Nothing
        Me.UPanelGridObjekt.oAplikaciaWin = Nothing
        Me.UPanelGridObjekt.PivotForm = Nothing
        Me.UPanelGridObjekt.PovolDragDropNaPaneli = False
        Me.UPanelGridObjekt.RiadkovaEditacia = False
        Me.UPanelGridObjekt.RokVisible = False
        Me.UPanelGridObjekt.SchovavatTooBar = False
        Me.UPanelGridObjekt.SchovavatZalozku = False
        Me.UPanelGridObjekt.Size = New System.Drawing.Size(377, 219)
        Me.UPanelGridObjekt.TabIndex = 5
        Me.UPanelGridObjekt.Uow = Nothing
        '
        'UPanelGridOrganizacia
        '
        Me.UPanelGridOrganizacia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOrganizacia.DataSource = Nothing
        Me.UPanelGridOrganizacia.Location = New System.Drawing.Point(5, 23)
        Me.UPanelGridOrganizacia.Name = "UPanelGridOrganizacia"
        Me.UPanelGridOrganizacia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOrganizacia.NechcemNacitavatPohlady = False
        Me.UPanelGridOrganizacia.NechcemSpravuFiltrov = False
        Me.UPanelGridOrganizacia.NotSaveRestore = False
        Me.UPanelGridOrganizacia.oAplikaciaData = Nothing
        Me.UPanelGridOrganizacia.oAplikaciaWin = Nothing
        Me.UPanelGridOrganizacia.PivotForm = Nothing
        Me.UPanelGridOrganizacia.PovolDragDropNaPaneli = False
        Me.UPanelGridOrganizacia.RiadkovaEditacia = False
        Me.UPanelGridOrganizacia.RokVisible = False
        Me.UPanelGridOrganizacia.SchovavatTooBar = False
        Me.UPanelGridOrganizacia.SchovavatZalozku = False
        Me.UPanelGridOrganizacia.Size = New System.Drawing.Size(382, 219)
        Me.UPanelGridOrganizacia.TabIndex = 4
        Me.UPanelGridOrganizacia.Uow = Nothing
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.SplitterItem1, Me.LayoutControlItem4, Me.SplitterItem2, Me.SplitterItem3})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(784, 562)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.UPanelGridOrganizacia
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(392, 247)
        Me.LayoutControlItem1.Text = "Organizácie"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.UPanelGridObjekt
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(397, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(387, 247)
        Me.LayoutControlItem2.Text = "Objekty organizácie"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.UPanelGridZariadenie
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 252)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(392, 310)
        Me.LayoutControlItem3.Text = "Zariadenia v objekte"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(122, 13)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 247)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(784, 5)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.UPanelGridPrehliadky
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(397, 252)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(387, 310)
        Me.LayoutControlItem4.Text = "Prehliadky zariadenia"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(122, 13)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.CustomizationFormText = "SplitterItem2"
        Me.SplitterItem2.Location = New System.Drawing.Point(392, 0)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(5, 247)
        '
        'SplitterItem3
        '
        Me.SplitterItem3.AllowHotTrack = True
        Me.SplitterItem3.CustomizationFormText = "SplitterItem3"
        Me.SplitterItem3.Location = New System.Drawing.Point(392, 252)
        Me.SplitterItem3.Name = "SplitterItem3"
        Me.SplitterItem3.Size = New System.Drawing.Size(5, 310)
        '
        'GridOrganizacieObjektyZariadeniaPrehliadky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GridOrganizacieObjektyZariadeniaPrehliadky"
        Me.Text = "Organizácie - Objekty - Zariadenia - Prehliadky"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridOrganizacia As ObneDor.EcoSun.Win.uPanelGridOrganizacia
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPrehliadky As ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky
    Friend WithEvents UPanelGridZariadenie As ObneDor.EcoSun.Win.uPanelGridZariadenie
    Friend WithEvents UPanelGridObjekt As ObneDor.EcoSun.Win.Vtz.uPanelGridObjekt
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents SplitterItem3 As ObneDor.Fw.Win.bSplitterItem
End Class
End Namespace
