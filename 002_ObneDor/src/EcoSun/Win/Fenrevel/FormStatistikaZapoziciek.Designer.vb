Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormStatistikaZapoziciek
    Inherits Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormStatistikaZapoziciek))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditRozdelitPoMesiacoch = New ObneDor.Fw.Win.bCheckEdit()
        Me.DateEditDoObdobia = New ObneDor.Fw.Win.bDateEdit()
        Me.DateEditOdObdobia = New ObneDor.Fw.Win.bDateEdit()
        Me.UPanelGridZoznam = New ObneDor.Fw.Win.uPanelGrid()
        Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonGenerovat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroupParametre = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.BLayoutControlItemZrusit = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemGenerovat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemRozdelitPoMesiacoch = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditRozdelitPoMesiacoch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditDoObdobia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditDoObdobia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditOdObdobia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditOdObdobia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGenerovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRozdelitPoMesiacoch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditRozdelitPoMesiacoch)
        Me.BLayoutControlMain.Controls.Add(Me.DateEditDoObdobia)
        Me.BLayoutControlMain.Controls.Add(Me.DateEditOdObdobia)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridZoznam)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonGenerovat)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "2"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(201, 446, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(890, 499)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BCheckEditRozdelitPoMesiacoch
        '
        Me.BCheckEditRozdelitPoMesiacoch.EnterIndex = 0
        Me.BCheckEditRozdelitPoMesiacoch.EnterStop = False
        Me.BCheckEditRozdelitPoMesiacoch.HodnotaAutomatickyPamatat = True
        Me.BCheckEditRozdelitPoMesiacoch.Location = New System.Drawing.Point(24, 66)
        Me.BCheckEditRozdelitPoMesiacoch.Name = "BCheckEditRozdelitPoMesiacoch"
        Me.BCheckEditRozdelitPoMesiacoch.Properties.Caption = "Rozdeliť po mesiacoch"
        Me.BCheckEditRozdelitPoMesiacoch.Size = New System.Drawing.Size(842, 19)
        Me.BCheckEditRozdelitPoMesiacoch.StyleController = Me.BLayoutControlMain
        Me.BCheckEditRozdelitPoMesiacoch.TabIndex = 11
        '
        'DateEditDoObdobia
        '
        Me.DateEditDoObdobia.EditValue = Nothing
        Me.DateEditDoObdobia.EnterIndex = 0
        Me.DateEditDoObdobia.EnterStop = False
        Me.DateEditDoObdobia.HodnotaAutomatickyPamatat = True
        Me.DateEditDoObdobia.Location = New System.Drawing.Point(505, 42)
        Me.DateEditDoObdobia.Name = "DateEditDoObdobia"
        Me.DateEditDoObdobia.NoUpAndDown = True
        Me.DateEditDoObdobia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditDoObdobia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditDoObdobia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.DateEditDoObdobia.Properties.DisplayFormat.FormatString = "Y"
        Me.DateEditDoObdobia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEditDoObdobia.Properties.EditFormat.FormatString = "Y"
        Me.DateEditDoObdobia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEditDoObdobia.Properties.Mask.EditMask = "Y"
        Me.DateEditDoObdobia.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateEditDoObdobia.Properties.VistaCalendarInitialViewStyle = DevExpress.XtraEditors.VistaCalendarInitialViewStyle.YearView
        Me.DateEditDoObdobia.Properties.VistaCalendarViewStyle = DevExpress.XtraEditors.VistaCalendarViewStyle.YearView
        Me.DateEditDoObdobia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEditDoObdobia.Size = New System.Drawing.Size(361, 20)
        Me.DateEditDoObdobia.StyleController = Me.BLayoutControlMain
        Me.DateEditDoObdobia.TabIndex = 10
        '
        'DateEditOdObdobia
        '
        Me.DateEditOdObdobia.EditValue = Nothing
        Me.DateEditOdObdobia.EnterIndex = 0
        Me.DateEditOdObdobia.EnterStop = False
        Me.DateEditOdObdobia.HodnotaAutomatickyPamatat = True
        Me.DateEditOdObdobia.Location = New System.Drawing.Point(82, 42)
        Me.DateEditOdObdobia.Name = "DateEditOdObdobia"
        Me.DateEditOdObdobia.NoUpAndDown = True
        Me.DateEditOdObdobia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditOdObdobia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditOdObdobia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.DateEditOdObdobia.Properties.Mask.EditMask = "Y"
        Me.DateEditOdObdobia.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateEditOdObdobia.Properties.VistaCalendarInitialViewStyle = DevExpress.XtraEditors.VistaCalendarInitialViewStyle.YearView
        Me.DateEditOdObdobia.Properties.VistaCalendarViewStyle = DevExpress.XtraEditors.VistaCalendarViewStyle.YearView
        Me.DateEditOdObdobia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEditOdObdobia.Size = New System.Drawing.Size(361, 20)
        Me.DateEditOdObdobia.StyleController = Me.BLayoutControlMain
        Me.DateEditOdObdobia.TabIndex = 9
        '
        'UPanelGridZoznam
        '
        Me.UPanelGridZoznam.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZoznam.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZoznam.ChangeColumnsDict = Nothing
        Me.UPanelGridZoznam.DataObjectType = Nothing
        Me.UPanelGridZoznam.DataSource = Nothing
        Me.UPanelGridZoznam.DataTypeCollection = Nothing
        Me.UPanelGridZoznam.DC_Postfix = ""
        Me.UPanelGridZoznam.filteringUIContext = Nothing
        Me.UPanelGridZoznam.FormatColumnsDict = Nothing
        Me.UPanelGridZoznam.GridID = Nothing
        Me.UPanelGridZoznam.GridStatusBar = CType(0, SByte)
        Me.UPanelGridZoznam.IsLinqDatasource = False
        Me.UPanelGridZoznam.jePrezeraciMod = False
        Me.UPanelGridZoznam.LinqIFSource = Nothing
        Me.UPanelGridZoznam.Location = New System.Drawing.Point(12, 137)
        Me.UPanelGridZoznam.MaSumary = False
        Me.UPanelGridZoznam.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZoznam.Name = "UPanelGridZoznam"
        Me.UPanelGridZoznam.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZoznam.NechcemNacitavatPohlady = False
        Me.UPanelGridZoznam.NechcemSpravuFiltrov = False
        Me.UPanelGridZoznam.NedavatMesiacDoTextu = False
        Me.UPanelGridZoznam.NotSaveRestore = False
        Me.UPanelGridZoznam.oAplikaciaData = Nothing
        Me.UPanelGridZoznam.oAplikaciaWin = Nothing
        Me.UPanelGridZoznam.ObdobiePanelu = Nothing
        Me.UPanelGridZoznam.Oid = ""
        Me.UPanelGridZoznam.oStlpceHelper = Nothing
        Me.UPanelGridZoznam.ParentPanel = Nothing
        Me.UPanelGridZoznam.PivotForm = Nothing
        Me.UPanelGridZoznam.PomObjectType = Nothing
        Me.UPanelGridZoznam.PovolDragDropNaPaneli = False
        Me.UPanelGridZoznam.PriamaTlac = False
        Me.UPanelGridZoznam.QuickSearchEnabled = False
        Me.UPanelGridZoznam.RiadkovaEditacia = False
        Me.UPanelGridZoznam.RokVisible = False
        Me.UPanelGridZoznam.SchovavatTooBar = False
        Me.UPanelGridZoznam.SchovavatZalozku = False
        Me.UPanelGridZoznam.Size = New System.Drawing.Size(866, 350)
        Me.UPanelGridZoznam.SpravcaRozlozeni = Nothing
        Me.UPanelGridZoznam.StlpcePostFix = Nothing
        Me.UPanelGridZoznam.StlpcePostFixPivot = Nothing
        Me.UPanelGridZoznam.TabIndex = 8
        Me.UPanelGridZoznam.Uow = Nothing
        Me.UPanelGridZoznam.UseQuickSearch = True
        Me.UPanelGridZoznam.ZakazKopia = False
        Me.UPanelGridZoznam.ZobrazitBarNadpis = True
        '
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonKoniec.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonKoniec.Location = New System.Drawing.Point(730, 99)
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.Size = New System.Drawing.Size(136, 22)
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonKoniec.TabIndex = 5
        Me.BSimpleButtonKoniec.Text = "Koniec"
        '
        'BSimpleButtonGenerovat
        '
        Me.BSimpleButtonGenerovat.EnterIndex = 0
        Me.BSimpleButtonGenerovat.EnterMoveNextControl = False
        Me.BSimpleButtonGenerovat.EnterStop = False
        Me.BSimpleButtonGenerovat.Location = New System.Drawing.Point(556, 99)
        Me.BSimpleButtonGenerovat.Name = "BSimpleButtonGenerovat"
        Me.BSimpleButtonGenerovat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenerovat.Size = New System.Drawing.Size(170, 22)
        Me.BSimpleButtonGenerovat.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonGenerovat.TabIndex = 4
        Me.BSimpleButtonGenerovat.Text = "Vygenerovať štatistiku"
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlGroupParametre})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(890, 499)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridZoznam
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 125)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(870, 354)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlGroupParametre
        '
        Me.BLayoutControlGroupParametre.CustomizationFormText = "Parametre"
        Me.BLayoutControlGroupParametre.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemZrusit, Me.BLayoutControlItemGenerovat, Me.BEmptySpaceItem3, Me.EmptySpaceItem3, Me.BLayoutControlItemOd, Me.BLayoutControlItemDo, Me.BLayoutControlItemRozdelitPoMesiacoch})
        Me.BLayoutControlGroupParametre.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroupParametre.Name = "BLayoutControlGroupParametre"
        Me.BLayoutControlGroupParametre.Size = New System.Drawing.Size(870, 125)
        Me.BLayoutControlGroupParametre.Text = "Parametre"
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonKoniec
        Me.BLayoutControlItemZrusit.CustomizationFormText = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(706, 57)
        Me.BLayoutControlItemZrusit.MaxSize = New System.Drawing.Size(140, 26)
        Me.BLayoutControlItemZrusit.MinSize = New System.Drawing.Size(140, 26)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(140, 26)
        Me.BLayoutControlItemZrusit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemGenerovat
        '
        Me.BLayoutControlItemGenerovat.Control = Me.BSimpleButtonGenerovat
        Me.BLayoutControlItemGenerovat.CustomizationFormText = "BLayoutControlItemGenerovat"
        Me.BLayoutControlItemGenerovat.Location = New System.Drawing.Point(532, 57)
        Me.BLayoutControlItemGenerovat.Name = "BLayoutControlItemGenerovat"
        Me.BLayoutControlItemGenerovat.Size = New System.Drawing.Size(174, 26)
        Me.BLayoutControlItemGenerovat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemGenerovat.TextVisible = False
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.CustomizationFormText = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 47)
        Me.BEmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(846, 10)
        Me.BEmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 57)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(532, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOd
        '
        Me.BLayoutControlItemOd.Control = Me.DateEditOdObdobia
        Me.BLayoutControlItemOd.CustomizationFormText = "Od obdobia"
        Me.BLayoutControlItemOd.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemOd.Name = "BLayoutControlItemOd"
        Me.BLayoutControlItemOd.Size = New System.Drawing.Size(423, 24)
        Me.BLayoutControlItemOd.Text = "Od obdobia"
        Me.BLayoutControlItemOd.TextSize = New System.Drawing.Size(55, 13)
        '
        'BLayoutControlItemDo
        '
        Me.BLayoutControlItemDo.Control = Me.DateEditDoObdobia
        Me.BLayoutControlItemDo.Location = New System.Drawing.Point(423, 0)
        Me.BLayoutControlItemDo.Name = "BLayoutControlItemDo"
        Me.BLayoutControlItemDo.Size = New System.Drawing.Size(423, 24)
        Me.BLayoutControlItemDo.Text = "Do obdobia"
        Me.BLayoutControlItemDo.TextSize = New System.Drawing.Size(55, 13)
        '
        'BLayoutControlItemRozdelitPoMesiacoch
        '
        Me.BLayoutControlItemRozdelitPoMesiacoch.Control = Me.BCheckEditRozdelitPoMesiacoch
        Me.BLayoutControlItemRozdelitPoMesiacoch.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemRozdelitPoMesiacoch.Name = "BLayoutControlItemRozdelitPoMesiacoch"
        Me.BLayoutControlItemRozdelitPoMesiacoch.Size = New System.Drawing.Size(846, 23)
        Me.BLayoutControlItemRozdelitPoMesiacoch.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemRozdelitPoMesiacoch.TextVisible = False
        '
        'FormStatistikaZapoziciek
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(890, 499)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "FormStatistikaZapoziciek"
        Me.Text = "Štatistika zápožičiek"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditRozdelitPoMesiacoch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditDoObdobia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditDoObdobia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditOdObdobia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditOdObdobia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupParametre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGenerovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRozdelitPoMesiacoch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridZoznam As Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonKoniec As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonGenerovat As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlGroupParametre As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BLayoutControlItemZrusit As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemGenerovat As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DateEditDoObdobia As Fw.Win.bDateEdit
    Friend WithEvents DateEditOdObdobia As Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemOd As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDo As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditRozdelitPoMesiacoch As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemRozdelitPoMesiacoch As Fw.Win.bLayoutControlItem
End Class
End Namespace
