Namespace SelneRix.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridOrganizaciaVtz
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridOrganizaciaVtz))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridPrehliadky = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.UPanelGridObjekt = New ObneDor.EcoSun.Win.Vtz.uPanelGridObjekt()
        Me.UPanelGridZariadenie = New ObneDor.EcoSun.Win.uPanelGridZariadenie()
        Me.UPanelGridSkolenie = New ObneDor.EcoSun.Win.uPanelGridSkolenie()
        Me.UPanelGridOpravnenieOrganizacia = New ObneDor.EcoSun.Win.Vtz.uPanelGridOpravnenieOrganizacia()
        Me.UPanelGridPorucha = New ObneDor.EcoSun.Win.Vtz.uPanelGridPorucha()
        Me.UPanelGridPrilohy = New ObneDor.SelneRix.Win.uPanelGridFileSelneRix()
        Me.UPanelGridPrevadzka = New ObneDor.EcoSun.Win.uPanelGridPrevadzka()
        Me.UPanelGridOsoba = New ObneDor.EcoSun.Win.uPanelGridOsoba()
        Me.UPanelGridCislo = New ObneDor.EcoSun.Win.uPanelGridCislo()
        Me.UPanelGridAdresa = New ObneDor.EcoSun.Win.uPanelGridAdresa()
        Me.RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel()
        Me.UPanelGridOrganizacia = New ObneDor.EcoSun.Win.uPanelGridOrganizacia()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupPoznamka = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup10 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup11 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup12 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridObjekt)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSkolenie)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOpravnenieOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPorucha)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOsoba)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridCislo)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridAdresa)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOrganizacia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(456, 212, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridPrehliadky
        '
        Me.UPanelGridPrehliadky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrehliadky.DC_Postfix = "ZalozkaOrg"
        Me.UPanelGridPrehliadky.DataSource = Nothing
        Me.UPanelGridPrehliadky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrehliadky, "UPanelGridPrehliadky")
        Me.UPanelGridPrehliadky.Name = "UPanelGridPrehliadky"
        Me.UPanelGridPrehliadky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrehliadky.NechcemNacitavatPohlady = False
        Me.UPanelGridPrehliadky.NechcemSpravuFiltrov = False
        Me.UPanelGridPrehliadky.NotSaveRestore = False
        Me.UPanelGridPrehliadky.oAplikaciaData = Nothing
        Me.UPanelGridPrehliadky.oAplikaciaWin = Nothing
        Me.UPanelGridPrehliadky.PivotForm = Nothing
        Me.UPanelGridPrehliadky.PovolDragDropNaPaneli = False
        Me.UPanelGridPrehliadky.PriamaTlac = False
        Me.UPanelGridPrehliadky.RiadkovaEditacia = False
        Me.UPanelGridPrehliadky.RokVisible = False
        Me.UPanelGridPrehliadky.SchovavatTooBar = False
        Me.UPanelGridPrehliadky.SchovavatZalozku = True
        Me.UPanelGridPrehliadky.Uow = Nothing
        '
        'UPanelGridObjekt
        '
        Me.UPanelGridObjekt.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridObjekt.DC_Postfix = ""
        Me.UPanelGridObjekt.DataSource = Nothing
        Me.UPanelGridObjekt.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridObjekt, "UPanelGridObjekt")
        Me.UPanelGridObjekt.Name = "UPanelGridObjekt"
        Me.UPanelGridObjekt.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridObjekt.NechcemNacitavatPohlady = False
        Me.UPanelGridObjekt.NechcemSpravuFiltrov = False
        Me.UPanelGridObjekt.NotSaveRestore = False
        Me.UPanelGridObjekt.oAplikaciaData = Nothing
        Me.UPanelGridObjekt.oAplikaciaWin = Nothing
        Me.UPanelGridObjekt.PivotForm = Nothing
        Me.UPanelGridObjekt.PovolDragDropNaPaneli = False
        Me.UPanelGridObjekt.PriamaTlac = False
        Me.UPanelGridObjekt.RiadkovaEditacia = False
        Me.UPanelGridObjekt.RokVisible = False
        Me.UPanelGridObjekt.SchovavatTooBar = False
        Me.UPanelGridObjekt.SchovavatZalozku = False
        Me.UPanelGridObjekt.Uow = Nothing
        '
        'UPanelGridZariadenie
        '
        Me.UPanelGridZariadenie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadenie.DC_Postfix = ""
        Me.UPanelGridZariadenie.DataSource = Nothing
        Me.UPanelGridZariadenie.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZariadenie, "UPanelGridZariadenie")
        Me.UPanelGridZariadenie.Name = "UPanelGridZariadenie"
        Me.UPanelGridZariadenie.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadenie.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadenie.NechcemSpravuFiltrov = False
        Me.UPanelGridZariadenie.NotSaveRestore = False
        Me.UPanelGridZariadenie.oAplikaciaData = Nothing
        Me.UPanelGridZariadenie.oAplikaciaWin = Nothing
        Me.UPanelGridZariadenie.PivotForm = Nothing
        Me.UPanelGridZariadenie.PovolDragDropNaPaneli = False
        Me.UPanelGridZariadenie.PriamaTlac = False
        Me.UPanelGridZariadenie.RiadkovaEditacia = False
        Me.UPanelGridZariadenie.RokVisible = False
        Me.UPanelGridZariadenie.SchovavatTooBar = False
        Me.UPanelGridZariadenie.SchovavatZalozku = True
        Me.UPanelGridZariadenie.Uow = Nothing
        '
        'UPanelGridSkolenie
        '
        Me.UPanelGridSkolenie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSkolenie.DC_Postfix = ""
        Me.UPanelGridSkolenie.DataSource = Nothing
        Me.UPanelGridSkolenie.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridSkolenie, "UPanelGridSkolenie")
        Me.UPanelGridSkolenie.Name = "UPanelGridSkolenie"
        Me.UPanelGridSkolenie.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSkolenie.NechcemNacitavatPohlady = False
        Me.UPanelGridSkolenie.NechcemSpravuFiltrov = False
        Me.UPanelGridSkolenie.NotSaveRestore = False
        Me.UPanelGridSkolenie.oAplikaciaData = Nothing
        Me.UPanelGridSkolenie.oAplikaciaWin = Nothing
        Me.UPanelGridSkolenie.PivotForm = Nothing
        Me.UPanelGridSkolenie.PovolDragDropNaPaneli = False
        Me.UPanelGridSkolenie.PriamaTlac = False
        Me.UPanelGridSkolenie.RiadkovaEditacia = False
        Me.UPanelGridSkolenie.RokVisible = False
        Me.UPanelGridSkolenie.SchovavatTooBar = False
        Me.UPanelGridSkolenie.SchovavatZalozku = True
        Me.UPanelGridSkolenie.Uow = Nothing
        '
        'UPanelGridOpravnenieOrganizacia
        '
        Me.UPanelGridOpravnenieOrganizacia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOpravnenieOrganizacia.DC_Postfix = ""
        Me.UPanelGridOpravnenieOrganizacia.DataSource = Nothing
        Me.UPanelGridOpravnenieOrganizacia.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridOpravnenieOrganizacia, "UPanelGridOpravnenieOrganizacia")
        Me.UPanelGridOpravnenieOrganizacia.Name = "UPanelGridOpravnenieOrganizacia"
        Me.UPanelGridOpravnenieOrganizacia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOpravnenieOrganizacia.NechcemNacitavatPohlady = False
        Me.UPanelGridOpravnenieOrganizacia.NechcemSpravuFiltrov = False
        Me.UPanelGridOpravnenieOrganizacia.NotSaveRestore = False
        Me.UPanelGridOpravnenieOrganizacia.oAplikaciaData = Nothing
        Me.UPanelGridOpravnenieOrganizacia.oAplikaciaWin = Nothing
        Me.UPanelGridOpravnenieOrganizacia.PivotForm = Nothing
        Me.UPanelGridOpravnenieOrganizacia.PovolDragDropNaPaneli = False
        Me.UPanelGridOpravnenieOrganizacia.PriamaTlac = False
        Me.UPanelGridOpravnenieOrganizacia.RiadkovaEditacia = False
        Me.UPanelGridOpravnenieOrganizacia.RokVisible = False
        Me.UPanelGridOpravnenieOrganizacia.SchovavatTooBar = False
        Me.UPanelGridOpravnenieOrganizacia.SchovavatZalozku = False
        Me.UPanelGridOpravnenieOrganizacia.Uow = Nothing
        '
        'UPanelGridPorucha
        '
        Me.UPanelGridPorucha.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPorucha.DC_Postfix = ""
        Me.UPanelGridPorucha.DataSource = Nothing
        Me.UPanelGridPorucha.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPorucha, "UPanelGridPorucha")
        Me.UPanelGridPorucha.Name = "UPanelGridPorucha"
        Me.UPanelGridPorucha.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPorucha.NechcemNacitavatPohlady = False
        Me.UPanelGridPorucha.NechcemSpravuFiltrov = False
        Me.UPanelGridPorucha.NotSaveRestore = False
        Me.UPanelGridPorucha.oAplikaciaData = Nothing
        Me.UPanelGridPorucha.oAplikaciaWin = Nothing
        Me.UPanelGridPorucha.PivotForm = Nothing
        Me.UPanelGridPorucha.PovolDragDropNaPaneli = False
        Me.UPanelGridPorucha.PriamaTlac = False
        Me.UPanelGridPorucha.RiadkovaEditacia = False
        Me.UPanelGridPorucha.RokVisible = False
        Me.UPanelGridPorucha.SchovavatTooBar = False
        Me.UPanelGridPorucha.SchovavatZalozku = True
        Me.UPanelGridPorucha.Uow = Nothing
        '
        'UPanelGridPrilohy
        '
        Me.UPanelGridPrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrilohy.DC_Postfix = ""
        Me.UPanelGridPrilohy.DataSource = Nothing
        Me.UPanelGridPrilohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrilohy, "UPanelGridPrilohy")
        Me.UPanelGridPrilohy.Name = "UPanelGridPrilohy"
        Me.UPanelGridPrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridPrilohy.NechcemSpravuFiltrov = False
        Me.UPanelGridPrilohy.NotSaveRestore = False
        Me.UPanelGridPrilohy.oAplikaciaData = Nothing
        Me.UPanelGridPrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridPrilohy.ParentForm1 = Me
        Me.UPanelGridPrilohy.PivotForm = Nothing
        Me.UPanelGridPrilohy.PovolDragDropNaPaneli = False
        Me.UPanelGridPrilohy.PriamaTlac = False
        Me.UPanelGridPrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridPrilohy.RiadkovaEditacia = False
        Me.UPanelGridPrilohy.RokVisible = False
        Me.UPanelGridPrilohy.SchovavatTooBar = False
        Me.UPanelGridPrilohy.SchovavatZalozku = False
        Me.UPanelGridPrilohy.Uow = Nothing
        '
        'UPanelGridPrevadzka
        '
        Me.UPanelGridPrevadzka.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrevadzka.DC_Postfix = ""
        Me.UPanelGridPrevadzka.DataSource = Nothing
        Me.UPanelGridPrevadzka.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrevadzka, "UPanelGridPrevadzka")
        Me.UPanelGridPrevadzka.Name = "UPanelGridPrevadzka"
        Me.UPanelGridPrevadzka.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrevadzka.NechcemNacitavatPohlady = False
        Me.UPanelGridPrevadzka.NechcemSpravuFiltrov = False
        Me.UPanelGridPrevadzka.NotSaveRestore = False
        Me.UPanelGridPrevadzka.oAplikaciaData = Nothing
        Me.UPanelGridPrevadzka.oAplikaciaWin = Nothing
        Me.UPanelGridPrevadzka.PivotForm = Nothing
        Me.UPanelGridPrevadzka.PovolDragDropNaPaneli = False
        Me.UPanelGridPrevadzka.PriamaTlac = False
        Me.UPanelGridPrevadzka.RiadkovaEditacia = False
        Me.UPanelGridPrevadzka.RokVisible = False
        Me.UPanelGridPrevadzka.SchovavatTooBar = False
        Me.UPanelGridPrevadzka.SchovavatZalozku = True
        Me.UPanelGridPrevadzka.Uow = Nothing
        '
        'UPanelGridOsoba
        '
        Me.UPanelGridOsoba.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOsoba.DC_Postfix = ""
        Me.UPanelGridOsoba.DataSource = Nothing
        Me.UPanelGridOsoba.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridOsoba, "UPanelGridOsoba")
        Me.UPanelGridOsoba.Name = "UPanelGridOsoba"
        Me.UPanelGridOsoba.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOsoba.NechcemNacitavatPohlady = False
        Me.UPanelGridOsoba.NechcemSpravuFiltrov = False
        Me.UPanelGridOsoba.NotSaveRestore = False
        Me.UPanelGridOsoba.oAplikaciaData = Nothing
        Me.UPanelGridOsoba.oAplikaciaWin = Nothing
        Me.UPanelGridOsoba.PivotForm = Nothing
        Me.UPanelGridOsoba.PovolDragDropNaPaneli = False
        Me.UPanelGridOsoba.PriamaTlac = False
        Me.UPanelGridOsoba.RiadkovaEditacia = False
        Me.UPanelGridOsoba.RokVisible = False
        Me.UPanelGridOsoba.SchovavatTooBar = False
        Me.UPanelGridOsoba.SchovavatZalozku = True
        Me.UPanelGridOsoba.Uow = Nothing
        '
        'UPanelGridCislo
        '
        Me.UPanelGridCislo.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridCislo.DC_Postfix = ""
        Me.UPanelGridCislo.DataSource = Nothing
        Me.UPanelGridCislo.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridCislo, "UPanelGridCislo")
        Me.UPanelGridCislo.Name = "UPanelGridCislo"
        Me.UPanelGridCislo.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridCislo.NechcemNacitavatPohlady = False
        Me.UPanelGridCislo.NechcemSpravuFiltrov = False
        Me.UPanelGridCislo.NotSaveRestore = False
        Me.UPanelGridCislo.oAplikaciaData = Nothing
        Me.UPanelGridCislo.oAplikaciaWin = Nothing
        Me.UPanelGridCislo.PivotForm = Nothing
        Me.UPanelGridCislo.PovolDragDropNaPaneli = False
        Me.UPanelGridCislo.PriamaTlac = False
        Me.UPanelGridCislo.RiadkovaEditacia = False
        Me.UPanelGridCislo.RokVisible = False
        Me.UPanelGridCislo.SchovavatTooBar = False
        Me.UPanelGridCislo.SchovavatZalozku = True
        Me.UPanelGridCislo.Uow = Nothing
        '
        'UPanelGridAdresa
        '
        Me.UPanelGridAdresa.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridAdresa.DC_Postfix = ""
        Me.UPanelGridAdresa.DataSource = Nothing
        Me.UPanelGridAdresa.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridAdresa, "UPanelGridAdresa")
        Me.UPanelGridAdresa.Name = "UPanelGridAdresa"
        Me.UPanelGridAdresa.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridAdresa.NechcemNacitavatPohlady = False
        Me.UPanelGridAdresa.NechcemSpravuFiltrov = False
        Me.UPanelGridAdresa.NotSaveRestore = False
        Me.UPanelGridAdresa.oAplikaciaData = Nothing
        Me.UPanelGridAdresa.oAplikaciaWin = Nothing
        Me.UPanelGridAdresa.PivotForm = Nothing
        Me.UPanelGridAdresa.PovolDragDropNaPaneli = False
        Me.UPanelGridAdresa.PriamaTlac = False
        Me.UPanelGridAdresa.RiadkovaEditacia = False
        Me.UPanelGridAdresa.RokVisible = False
        Me.UPanelGridAdresa.SchovavatTooBar = False
        Me.UPanelGridAdresa.SchovavatZalozku = False
        Me.UPanelGridAdresa.Uow = Nothing
        '
        'RtFpanelPoznamka
        '
        resources.ApplyResources(Me.RtFpanelPoznamka, "RtFpanelPoznamka")
        Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        '
        'UPanelGridOrganizacia
        '
        Me.UPanelGridOrganizacia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOrganizacia.DC_Postfix = ""
        Me.UPanelGridOrganizacia.DataSource = Nothing
        Me.UPanelGridOrganizacia.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridOrganizacia, "UPanelGridOrganizacia")
        Me.UPanelGridOrganizacia.Name = "UPanelGridOrganizacia"
        Me.UPanelGridOrganizacia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOrganizacia.NechcemNacitavatPohlady = False
        Me.UPanelGridOrganizacia.NechcemSpravuFiltrov = False
        Me.UPanelGridOrganizacia.NotSaveRestore = False
        Me.UPanelGridOrganizacia.oAplikaciaData = Nothing
        Me.UPanelGridOrganizacia.oAplikaciaWin = Nothing
        Me.UPanelGridOrganizacia.PivotForm = Nothing
        Me.UPanelGridOrganizacia.PovolDragDropNaPaneli = False
        Me.UPanelGridOrganizacia.PriamaTlac = False
        Me.UPanelGridOrganizacia.RiadkovaEditacia = False
        Me.UPanelGridOrganizacia.RokVisible = False
        Me.UPanelGridOrganizacia.SchovavatTooBar = False
        Me.UPanelGridOrganizacia.SchovavatZalozku = False
        Me.UPanelGridOrganizacia.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1, Me.SplitterItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(824, 505)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridOrganizacia
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(824, 278)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 283)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup9
        Me.TabbedControlGroup1.SelectedTabPageIndex = 8
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(824, 222)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupPoznamka, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup5, Me.LayoutControlGroup6, Me.LayoutControlGroup2, Me.LayoutControlGroup7, Me.LayoutControlGroup8, Me.LayoutControlGroup9, Me.LayoutControlGroup10, Me.LayoutControlGroup11, Me.LayoutControlGroup12})
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImage = My.Resources.Resources.calendar_execute
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(816, 189)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelGridPrehliadky
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(816, 189)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroupPoznamka
        '
        Me.LayoutControlGroupPoznamka.CaptionImage = My.Resources.Resources.BO_Note
        resources.ApplyResources(Me.LayoutControlGroupPoznamka, "LayoutControlGroupPoznamka")
        Me.LayoutControlGroupPoznamka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroupPoznamka.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPoznamka.Name = "LayoutControlGroupPoznamka"
        Me.LayoutControlGroupPoznamka.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPoznamka.Size = New System.Drawing.Size(816, 189)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.RtFpanelPoznamka
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(816, 189)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImage = My.Resources.Resources.BO_Address
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(816, 189)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridAdresa
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(816, 189)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImage = My.Resources.Resources.Telephone
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(816, 189)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelGridCislo
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(816, 189)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImage = My.Resources.Resources.BO_Contact
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(816, 189)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridOsoba
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(816, 189)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CaptionImage = My.Resources.Resources.Meeting
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(816, 189)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UPanelGridPrevadzka
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(816, 189)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = My.Resources.Resources.home
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(816, 189)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.UPanelGridObjekt
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(816, 189)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImage = My.Resources.Resources.BO_Product
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(816, 189)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridZariadenie
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(816, 189)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CaptionImage = My.Resources.Resources.Paper_Clip
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(816, 189)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.UPanelGridPrilohy
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(816, 189)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CaptionImage = My.Resources.Resources.Poruchy
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(816, 189)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.UPanelGridPorucha
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(816, 189)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlGroup11
        '
        Me.LayoutControlGroup11.CaptionImage = My.Resources.Resources.BO_Contract
        resources.ApplyResources(Me.LayoutControlGroup11, "LayoutControlGroup11")
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(816, 189)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.UPanelGridOpravnenieOrganizacia
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(816, 189)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlGroup12
        '
        Me.LayoutControlGroup12.CaptionImage = My.Resources.Resources.book_execute
        resources.ApplyResources(Me.LayoutControlGroup12, "LayoutControlGroup12")
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(816, 189)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.UPanelGridSkolenie
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(816, 189)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 278)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(824, 5)
        '
        'GridOrganizaciaVtz
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridOrganizaciaVtz"
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridOrganizacia As ObneDor.EcoSun.Win.uPanelGridOrganizacia
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupPoznamka As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup6 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup7 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup8 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup9 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup10 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup11 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlGroup12 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridAdresa As ObneDor.EcoSun.Win.uPanelGridAdresa
    Friend WithEvents RtFpanelPoznamka As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridSkolenie As uPanelGridSkolenie
    Friend WithEvents UPanelGridOpravnenieOrganizacia As uPanelGridOpravnenieOrganizacia
    Friend WithEvents UPanelGridPorucha As uPanelGridPorucha
    Friend WithEvents UPanelGridPrilohy As uPanelGridFileSelneRix
    Friend WithEvents UPanelGridPrevadzka As uPanelGridPrevadzka
    Friend WithEvents UPanelGridOsoba As uPanelGridOsoba
    Friend WithEvents UPanelGridCislo As uPanelGridCislo
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridZariadenie As uPanelGridZariadenie
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridObjekt As ObneDor.EcoSun.Win.Vtz.uPanelGridObjekt
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPrehliadky As ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
