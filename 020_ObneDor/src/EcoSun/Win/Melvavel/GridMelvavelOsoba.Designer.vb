Namespace EcoSun.Win.Melvavel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridMelvavelOsoba
    Inherits bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridMelvavelOsoba))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.UPanelGridSumar = New Fw.Win.uPanelGrid()
        Me.UPanelGridPlatby = New Fw.Win.uPanelGrid()
        Me.UPanelGridVystupeny = New Fw.Win.uPanelGrid()
        Me.UPanelGridVstupeny = New Fw.Win.uPanelGrid()
        Me.UPanelGridOdhlaseny = New Fw.Win.uPanelGrid()
        Me.UPanelGridprihlasený = New Fw.Win.uPanelGrid()
        Me.UPanelGridPohreb = New Fw.Win.uPanelGrid()
        Me.RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel()
        Me.UPanelGridCisla = New ObneDor.EcoSun.Win.uPanelGridCislo()
        Me.PanelGridPrilohy = New ObneDor.SelneRix.Win.uPanelGridFileSelneRix()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.uPanelGridAdresy = New ObneDor.EcoSun.Win.uPanelGridAdresa()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup14 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup11 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup12 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup13 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup15 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup16 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.UPanelGridSobas = New ObneDor.EcoSun.Win.Melvavel.uPanelGridMelvavelSobase()
        Me.UPanelGridKonfirmacia = New ObneDor.EcoSun.Win.Melvavel.uPanelGridMelvavelKonfirmacie()
        Me.UPanelGridKrst = New ObneDor.EcoSun.Win.Melvavel.uPanelGridMelvavelKrsty()
        Me.UPanelGridDeti = New ObneDor.EcoSun.Win.Melvavel.uPanelGridMelvavelDeti()
        Me.uPanelGridOsoby = New ObneDor.SelneRix.Win.Melvavel.uPanelGridMelvavelOsoby()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSumar)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPlatby)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSobas)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVystupeny)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVstupeny)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOdhlaseny)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridprihlasený)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPohreb)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKonfirmacia)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKrst)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDeti)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridOsoby)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridCisla)
        Me.BLayoutControl1.Controls.Add(Me.PanelGridPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridAdresy)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(456, 324, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridSumar
        '
        Me.UPanelGridSumar.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSumar.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridSumar, "UPanelGridSumar")
        Me.UPanelGridSumar.Name = "UPanelGridSumar"
        Me.UPanelGridSumar.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSumar.NechcemNacitavatPohlady = False
        Me.UPanelGridSumar.NechcemSpravuFiltrov = False
        Me.UPanelGridSumar.NotSaveRestore = False
        Me.UPanelGridSumar.oAplikaciaData = Nothing
        Me.UPanelGridSumar.oAplikaciaWin = Nothing
        Me.UPanelGridSumar.PivotForm = Nothing
        Me.UPanelGridSumar.PovolDragDropNaPaneli = False
        Me.UPanelGridSumar.RokVisible = False
        Me.UPanelGridSumar.SchovavatTooBar = False
        Me.UPanelGridSumar.SchovavatZalozku = False
        Me.UPanelGridSumar.Uow = Nothing
        '
        'UPanelGridPlatby
        '
        Me.UPanelGridPlatby.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPlatby.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridPlatby, "UPanelGridPlatby")
        Me.UPanelGridPlatby.Name = "UPanelGridPlatby"
        Me.UPanelGridPlatby.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPlatby.NechcemNacitavatPohlady = False
        Me.UPanelGridPlatby.NechcemSpravuFiltrov = False
        Me.UPanelGridPlatby.NotSaveRestore = False
        Me.UPanelGridPlatby.oAplikaciaData = Nothing
        Me.UPanelGridPlatby.oAplikaciaWin = Nothing
        Me.UPanelGridPlatby.PivotForm = Nothing
        Me.UPanelGridPlatby.PovolDragDropNaPaneli = False
        Me.UPanelGridPlatby.RokVisible = False
        Me.UPanelGridPlatby.SchovavatTooBar = False
        Me.UPanelGridPlatby.SchovavatZalozku = False
        Me.UPanelGridPlatby.Uow = Nothing
        '
        'UPanelGridVystupeny
        '
        Me.UPanelGridVystupeny.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVystupeny.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridVystupeny, "UPanelGridVystupeny")
        Me.UPanelGridVystupeny.Name = "UPanelGridVystupeny"
        Me.UPanelGridVystupeny.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVystupeny.NechcemNacitavatPohlady = False
        Me.UPanelGridVystupeny.NechcemSpravuFiltrov = False
        Me.UPanelGridVystupeny.NotSaveRestore = False
        Me.UPanelGridVystupeny.oAplikaciaData = Nothing
        Me.UPanelGridVystupeny.oAplikaciaWin = Nothing
        Me.UPanelGridVystupeny.PivotForm = Nothing
        Me.UPanelGridVystupeny.PovolDragDropNaPaneli = False
        Me.UPanelGridVystupeny.RokVisible = False
        Me.UPanelGridVystupeny.SchovavatTooBar = False
        Me.UPanelGridVystupeny.SchovavatZalozku = False
        Me.UPanelGridVystupeny.Uow = Nothing
        '
        'UPanelGridVstupeny
        '
        Me.UPanelGridVstupeny.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVstupeny.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridVstupeny, "UPanelGridVstupeny")
        Me.UPanelGridVstupeny.Name = "UPanelGridVstupeny"
        Me.UPanelGridVstupeny.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVstupeny.NechcemNacitavatPohlady = False
        Me.UPanelGridVstupeny.NechcemSpravuFiltrov = False
        Me.UPanelGridVstupeny.NotSaveRestore = False
        Me.UPanelGridVstupeny.oAplikaciaData = Nothing
        Me.UPanelGridVstupeny.oAplikaciaWin = Nothing
        Me.UPanelGridVstupeny.PivotForm = Nothing
        Me.UPanelGridVstupeny.PovolDragDropNaPaneli = False
        Me.UPanelGridVstupeny.RokVisible = False
        Me.UPanelGridVstupeny.SchovavatTooBar = False
        Me.UPanelGridVstupeny.SchovavatZalozku = False
        Me.UPanelGridVstupeny.Uow = Nothing
        '
        'UPanelGridOdhlaseny
        '
        Me.UPanelGridOdhlaseny.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOdhlaseny.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridOdhlaseny, "UPanelGridOdhlaseny")
        Me.UPanelGridOdhlaseny.Name = "UPanelGridOdhlaseny"
        Me.UPanelGridOdhlaseny.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOdhlaseny.NechcemNacitavatPohlady = False
        Me.UPanelGridOdhlaseny.NechcemSpravuFiltrov = False
        Me.UPanelGridOdhlaseny.NotSaveRestore = False
        Me.UPanelGridOdhlaseny.oAplikaciaData = Nothing
        Me.UPanelGridOdhlaseny.oAplikaciaWin = Nothing
        Me.UPanelGridOdhlaseny.PivotForm = Nothing
        Me.UPanelGridOdhlaseny.PovolDragDropNaPaneli = False
        Me.UPanelGridOdhlaseny.RokVisible = False
        Me.UPanelGridOdhlaseny.SchovavatTooBar = False
        Me.UPanelGridOdhlaseny.SchovavatZalozku = False
        Me.UPanelGridOdhlaseny.Uow = Nothing
        '
        'UPanelGridprihlasený
        '
        Me.UPanelGridprihlasený.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridprihlasený.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridprihlasený, "UPanelGridprihlasený")
        Me.UPanelGridprihlasený.Name = "UPanelGridprihlasený"
        Me.UPanelGridprihlasený.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridprihlasený.NechcemNacitavatPohlady = False
        Me.UPanelGridprihlasený.NechcemSpravuFiltrov = False
        Me.UPanelGridprihlasený.NotSaveRestore = False
        Me.UPanelGridprihlasený.oAplikaciaData = Nothing
        Me.UPanelGridprihlasený.oAplikaciaWin = Nothing
        Me.UPanelGridprihlasený.PivotForm = Nothing
        Me.UPanelGridprihlasený.PovolDragDropNaPaneli = False
        Me.UPanelGridprihlasený.RokVisible = False
        Me.UPanelGridprihlasený.SchovavatTooBar = False
        Me.UPanelGridprihlasený.SchovavatZalozku = False
        Me.UPanelGridprihlasený.Uow = Nothing
        '
        'UPanelGridPohreb
        '
        Me.UPanelGridPohreb.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPohreb.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridPohreb, "UPanelGridPohreb")
        Me.UPanelGridPohreb.Name = "UPanelGridPohreb"
        Me.UPanelGridPohreb.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPohreb.NechcemNacitavatPohlady = False
        Me.UPanelGridPohreb.NechcemSpravuFiltrov = False
        Me.UPanelGridPohreb.NotSaveRestore = False
        Me.UPanelGridPohreb.oAplikaciaData = Nothing
        Me.UPanelGridPohreb.oAplikaciaWin = Nothing
        Me.UPanelGridPohreb.PivotForm = Nothing
        Me.UPanelGridPohreb.PovolDragDropNaPaneli = False
        Me.UPanelGridPohreb.RokVisible = False
        Me.UPanelGridPohreb.SchovavatTooBar = False
        Me.UPanelGridPohreb.SchovavatZalozku = False
        Me.UPanelGridPohreb.Uow = Nothing
        '
        'RtFpanelPoznamka
        '
        resources.ApplyResources(Me.RtFpanelPoznamka, "RtFpanelPoznamka")
        Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        '
        'UPanelGridCisla
        '
        Me.UPanelGridCisla.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridCisla.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridCisla, "UPanelGridCisla")
        Me.UPanelGridCisla.Name = "UPanelGridCisla"
        Me.UPanelGridCisla.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridCisla.NechcemNacitavatPohlady = False
        Me.UPanelGridCisla.NechcemSpravuFiltrov = False
        Me.UPanelGridCisla.NotSaveRestore = False
        Me.UPanelGridCisla.oAplikaciaData = Nothing
        Me.UPanelGridCisla.oAplikaciaWin = Nothing
        Me.UPanelGridCisla.PivotForm = Nothing
        Me.UPanelGridCisla.PovolDragDropNaPaneli = False
        Me.UPanelGridCisla.RokVisible = False
        Me.UPanelGridCisla.SchovavatTooBar = False
        Me.UPanelGridCisla.SchovavatZalozku = True
        Me.UPanelGridCisla.Uow = Nothing
        '
        'PanelGridPrilohy
        '
        Me.PanelGridPrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridPrilohy.DataSource = Nothing
        resources.ApplyResources(Me.PanelGridPrilohy, "PanelGridPrilohy")
        Me.PanelGridPrilohy.Name = "PanelGridPrilohy"
        Me.PanelGridPrilohy.NazovPracovnehoPrvku = Nothing
        Me.PanelGridPrilohy.NechcemNacitavatPohlady = False
        Me.PanelGridPrilohy.NechcemSpravuFiltrov = False
        Me.PanelGridPrilohy.NotSaveRestore = False
        Me.PanelGridPrilohy.oAplikaciaData = Nothing
        Me.PanelGridPrilohy.oAplikaciaWin = Nothing
        Me.PanelGridPrilohy.ParentForm1 = Me
        Me.PanelGridPrilohy.PivotForm = Nothing
        Me.PanelGridPrilohy.PovolDragDropNaPaneli = False
        Me.PanelGridPrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.PanelGridPrilohy.RokVisible = False
        Me.PanelGridPrilohy.SchovavatTooBar = False
        Me.PanelGridPrilohy.SchovavatZalozku = False
        Me.PanelGridPrilohy.Uow = Nothing
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'uPanelGridAdresy
        '
        Me.uPanelGridAdresy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridAdresy.DataSource = Nothing
        resources.ApplyResources(Me.uPanelGridAdresy, "uPanelGridAdresy")
        Me.uPanelGridAdresy.Name = "uPanelGridAdresy"
        Me.uPanelGridAdresy.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridAdresy.NechcemNacitavatPohlady = False
        Me.uPanelGridAdresy.NechcemSpravuFiltrov = False
        Me.uPanelGridAdresy.NotSaveRestore = False
        Me.uPanelGridAdresy.oAplikaciaData = Nothing
        Me.uPanelGridAdresy.oAplikaciaWin = Nothing
        Me.uPanelGridAdresy.PivotForm = Nothing
        Me.uPanelGridAdresy.PovolDragDropNaPaneli = False
        Me.uPanelGridAdresy.RokVisible = False
        Me.uPanelGridAdresy.SchovavatTooBar = False
        Me.uPanelGridAdresy.SchovavatZalozku = False
        Me.uPanelGridAdresy.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.SplitterItem1, Me.LayoutControlItem7})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(972, 509)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 225)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup4
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(972, 284)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup2, Me.LayoutControlGroup8, Me.LayoutControlGroup5, Me.LayoutControlGroup3, Me.LayoutControlGroup6, Me.LayoutControlGroup7, Me.LayoutControlGroup14, Me.LayoutControlGroup9, Me.LayoutControlGroup10, Me.LayoutControlGroup11, Me.LayoutControlGroup12, Me.LayoutControlGroup13, Me.LayoutControlGroup15, Me.LayoutControlGroup16})
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(964, 251)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.RtFpanelPoznamka
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(964, 251)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(964, 251)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.uPanelGridAdresy
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(964, 251)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CaptionImage = CType(resources.GetObject("LayoutControlGroup8.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(964, 251)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.UPanelGridCisla
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(964, 251)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImage = CType(resources.GetObject("LayoutControlGroup5.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(964, 251)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.PanelGridPrilohy
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(964, 251)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImage = My.Resources.Resources.Members
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(964, 251)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CaptionImage = My.Resources.Resources.Krst
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(964, 251)
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImage = My.Resources.Resources.Konfirmacia
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(964, 251)
        '
        'LayoutControlGroup14
        '
        Me.LayoutControlGroup14.CaptionImage = My.Resources.Resources.Sobas
        resources.ApplyResources(Me.LayoutControlGroup14, "LayoutControlGroup14")
        Me.LayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14})
        Me.LayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup14.Name = "LayoutControlGroup14"
        Me.LayoutControlGroup14.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup14.Size = New System.Drawing.Size(964, 251)
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImage = My.Resources.Resources.Pohreb
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(964, 251)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.UPanelGridPohreb
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(964, 251)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CaptionImage = My.Resources.Resources.OdhlasPrihlas
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(964, 251)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelGridprihlasený
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(964, 251)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup11
        '
        Me.LayoutControlGroup11.CaptionImage = My.Resources.Resources.OdhlasPrihlas
        resources.ApplyResources(Me.LayoutControlGroup11, "LayoutControlGroup11")
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(964, 251)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.UPanelGridOdhlaseny
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(964, 251)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlGroup12
        '
        Me.LayoutControlGroup12.CaptionImage = My.Resources.Resources.VstupVystup
        resources.ApplyResources(Me.LayoutControlGroup12, "LayoutControlGroup12")
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(964, 251)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.UPanelGridVstupeny
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(964, 251)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlGroup13
        '
        Me.LayoutControlGroup13.CaptionImage = My.Resources.Resources.VstupVystup
        resources.ApplyResources(Me.LayoutControlGroup13, "LayoutControlGroup13")
        Me.LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13})
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
        Me.LayoutControlGroup13.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup13.Size = New System.Drawing.Size(964, 251)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.UPanelGridVystupeny
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(964, 251)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlGroup15
        '
        Me.LayoutControlGroup15.CaptionImage = My.Resources.Resources.PlatbyZbierky
        resources.ApplyResources(Me.LayoutControlGroup15, "LayoutControlGroup15")
        Me.LayoutControlGroup15.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15})
        Me.LayoutControlGroup15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup15.Name = "LayoutControlGroup15"
        Me.LayoutControlGroup15.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup15.Size = New System.Drawing.Size(964, 251)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.UPanelGridPlatby
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(964, 251)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlGroup16
        '
        Me.LayoutControlGroup16.CaptionImage = My.Resources.Resources.Sumar
        resources.ApplyResources(Me.LayoutControlGroup16, "LayoutControlGroup16")
        Me.LayoutControlGroup16.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16})
        Me.LayoutControlGroup16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup16.Name = "LayoutControlGroup16"
        Me.LayoutControlGroup16.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup16.Size = New System.Drawing.Size(964, 251)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.UPanelGridSumar
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(964, 251)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 220)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(972, 5)
        '
        'UPanelGridSobas
        '
        Me.UPanelGridSobas.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSobas.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridSobas, "UPanelGridSobas")
        Me.UPanelGridSobas.Name = "UPanelGridSobas"
        Me.UPanelGridSobas.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSobas.NechcemNacitavatPohlady = False
        Me.UPanelGridSobas.NechcemSpravuFiltrov = False
        Me.UPanelGridSobas.NotSaveRestore = False
        Me.UPanelGridSobas.oAplikaciaData = Nothing
        Me.UPanelGridSobas.oAplikaciaWin = Nothing
        Me.UPanelGridSobas.PivotForm = Nothing
        Me.UPanelGridSobas.PovolDragDropNaPaneli = False
        Me.UPanelGridSobas.RokVisible = False
        Me.UPanelGridSobas.SchovavatTooBar = False
        Me.UPanelGridSobas.SchovavatZalozku = False
        Me.UPanelGridSobas.Uow = Nothing
        '
        'UPanelGridKonfirmacia
        '
        Me.UPanelGridKonfirmacia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKonfirmacia.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridKonfirmacia, "UPanelGridKonfirmacia")
        Me.UPanelGridKonfirmacia.Name = "UPanelGridKonfirmacia"
        Me.UPanelGridKonfirmacia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKonfirmacia.NechcemNacitavatPohlady = False
        Me.UPanelGridKonfirmacia.NechcemSpravuFiltrov = False
        Me.UPanelGridKonfirmacia.NotSaveRestore = False
        Me.UPanelGridKonfirmacia.oAplikaciaData = Nothing
        Me.UPanelGridKonfirmacia.oAplikaciaWin = Nothing
        Me.UPanelGridKonfirmacia.PivotForm = Nothing
        Me.UPanelGridKonfirmacia.PovolDragDropNaPaneli = False
        Me.UPanelGridKonfirmacia.RokVisible = False
        Me.UPanelGridKonfirmacia.SchovavatTooBar = False
        Me.UPanelGridKonfirmacia.SchovavatZalozku = False
        Me.UPanelGridKonfirmacia.Uow = Nothing
        '
        'UPanelGridKrst
        '
        Me.UPanelGridKrst.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKrst.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridKrst, "UPanelGridKrst")
        Me.UPanelGridKrst.Name = "UPanelGridKrst"
        Me.UPanelGridKrst.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKrst.NechcemNacitavatPohlady = False
        Me.UPanelGridKrst.NechcemSpravuFiltrov = False
        Me.UPanelGridKrst.NotSaveRestore = False
        Me.UPanelGridKrst.oAplikaciaData = Nothing
        Me.UPanelGridKrst.oAplikaciaWin = Nothing
        Me.UPanelGridKrst.PivotForm = Nothing
        Me.UPanelGridKrst.PovolDragDropNaPaneli = False
        Me.UPanelGridKrst.RokVisible = False
        Me.UPanelGridKrst.SchovavatTooBar = False
        Me.UPanelGridKrst.SchovavatZalozku = False
        Me.UPanelGridKrst.Uow = Nothing
        '
        'UPanelGridDeti
        '
        Me.UPanelGridDeti.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDeti.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridDeti, "UPanelGridDeti")
        Me.UPanelGridDeti.Name = "UPanelGridDeti"
        Me.UPanelGridDeti.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDeti.NechcemNacitavatPohlady = False
        Me.UPanelGridDeti.NechcemSpravuFiltrov = False
        Me.UPanelGridDeti.NotSaveRestore = False
        Me.UPanelGridDeti.oAplikaciaData = Nothing
        Me.UPanelGridDeti.oAplikaciaWin = Nothing
        Me.UPanelGridDeti.PivotForm = Nothing
        Me.UPanelGridDeti.PovolDragDropNaPaneli = False
        Me.UPanelGridDeti.RokVisible = False
        Me.UPanelGridDeti.SchovavatTooBar = False
        Me.UPanelGridDeti.SchovavatZalozku = False
        Me.UPanelGridDeti.Uow = Nothing
        '
        'uPanelGridOsoby
        '
        Me.uPanelGridOsoby.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridOsoby.DataSource = Nothing
        resources.ApplyResources(Me.uPanelGridOsoby, "uPanelGridOsoby")
        Me.uPanelGridOsoby.Name = "uPanelGridOsoby"
        Me.uPanelGridOsoby.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridOsoby.NechcemNacitavatPohlady = False
        Me.uPanelGridOsoby.NechcemSpravuFiltrov = False
        Me.uPanelGridOsoby.NotSaveRestore = False
        Me.uPanelGridOsoby.oAplikaciaData = Nothing
        Me.uPanelGridOsoby.oAplikaciaWin = Nothing
        Me.uPanelGridOsoby.PivotForm = Nothing
        Me.uPanelGridOsoby.PovolDragDropNaPaneli = False
        Me.uPanelGridOsoby.RokVisible = False
        Me.uPanelGridOsoby.SchovavatTooBar = False
        Me.uPanelGridOsoby.SchovavatZalozku = True
        Me.uPanelGridOsoby.Uow = Nothing
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridDeti
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(964, 251)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridKrst
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(964, 251)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelGridKonfirmacia
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(964, 251)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.UPanelGridSobas
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(964, 251)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.uPanelGridOsoby
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(972, 220)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'GridMelvavelOsoba
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridMelvavelOsoba"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents uPanelGridAdresy As uPanelGridAdresa
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents PanelGridPrilohy As uPanelGridFileEcoSun
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents UPanelGridCisla As ObneDor.EcoSun.Win.uPanelGridCislo
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents uPanelGridOsoby As ObneDor.SelneRix.Win.Melvavel.uPanelGridMelvavelOsoby
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RtFpanelPoznamka As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents UPanelGridDeti As uPanelGridMelvavelDeti
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPanelGridKrst As uPanelGridMelvavelKrsty
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPanelGridKonfirmacia As uPanelGridMelvavelKonfirmacie
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPanelGridPohreb As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPanelGridprihlasený As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup10 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPanelGridOdhlaseny As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup11 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup12 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup14 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup13 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents UPanelGridSobas As uPanelGridMelvavelSobase
    Friend WithEvents UPanelGridVystupeny As Fw.Win.uPanelGrid
    Friend WithEvents UPanelGridVstupeny As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPanelGridPlatby As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup15 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPanelGridSumar As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup16 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
