<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parPamStatistiky
    Inherits _parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPamStatistiky))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.ComboBoxKolektivnaZmluva = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.ComboBoxTrhVyrobkov = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditOdborovyZvaz = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditOkres = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditDruhVlastnictva = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditOdvetvie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditOkec = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemOkec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOdvetvie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhVlastnictva = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOkres = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOdborovyZvaz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTrhVyrobkov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKolektivnaZmluva = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.ComboBoxKolektivnaZmluva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxTrhVyrobkov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditOdborovyZvaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditOkres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhVlastnictva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditOdvetvie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditOkec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOkec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOdvetvie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhVlastnictva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOkres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOdborovyZvaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTrhVyrobkov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKolektivnaZmluva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxKolektivnaZmluva)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxTrhVyrobkov)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditOdborovyZvaz)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditOkres)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhVlastnictva)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditOdvetvie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditOkec)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'ComboBoxKolektivnaZmluva
        '
        resources.ApplyResources(Me.ComboBoxKolektivnaZmluva, "ComboBoxKolektivnaZmluva")
        Me.ComboBoxKolektivnaZmluva.EnterMoveNextControl = True
        Me.ComboBoxKolektivnaZmluva.HodnotaAutomatickyPamatat = False
        Me.ComboBoxKolektivnaZmluva.Name = "ComboBoxKolektivnaZmluva"
        Me.ComboBoxKolektivnaZmluva.NoUpAndDown = True
        Me.ComboBoxKolektivnaZmluva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxKolektivnaZmluva.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxKolektivnaZmluva.Properties.NullText = resources.GetString("ComboBoxKolektivnaZmluva.Properties.NullText")
        Me.ComboBoxKolektivnaZmluva.StyleController = Me.BLayoutControl1
        '
        'ComboBoxTrhVyrobkov
        '
        resources.ApplyResources(Me.ComboBoxTrhVyrobkov, "ComboBoxTrhVyrobkov")
        Me.ComboBoxTrhVyrobkov.EnterMoveNextControl = True
        Me.ComboBoxTrhVyrobkov.HodnotaAutomatickyPamatat = False
        Me.ComboBoxTrhVyrobkov.Name = "ComboBoxTrhVyrobkov"
        Me.ComboBoxTrhVyrobkov.NoUpAndDown = True
        Me.ComboBoxTrhVyrobkov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxTrhVyrobkov.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxTrhVyrobkov.Properties.NullText = resources.GetString("ComboBoxTrhVyrobkov.Properties.NullText")
        Me.ComboBoxTrhVyrobkov.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditOdborovyZvaz
        '
        Me.BLookUpEditOdborovyZvaz.DetailMember = Nothing
        Me.BLookUpEditOdborovyZvaz.EditValueObject = Nothing
        Me.BLookUpEditOdborovyZvaz.EnterMoveNextControl = True
        Me.BLookUpEditOdborovyZvaz.Funkcie = Nothing
        Me.BLookUpEditOdborovyZvaz.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditOdborovyZvaz, "BLookUpEditOdborovyZvaz")
        Me.BLookUpEditOdborovyZvaz.Name = "BLookUpEditOdborovyZvaz"
        Me.BLookUpEditOdborovyZvaz.NoUpAndDown = True
        Me.BLookUpEditOdborovyZvaz.ParentObject = Nothing
        Me.BLookUpEditOdborovyZvaz.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditOdborovyZvaz.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditOdborovyZvaz.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditOdborovyZvaz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditOdborovyZvaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditOdborovyZvaz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditOdborovyZvaz.Properties.NullText = resources.GetString("BLookUpEditOdborovyZvaz.Properties.NullText")
        Me.BLookUpEditOdborovyZvaz.StyleController = Me.BLayoutControl1
        Me.BLookUpEditOdborovyZvaz.VypniEditTlacitka = True
        Me.BLookUpEditOdborovyZvaz.VypniGridTlacitko = False
        Me.BLookUpEditOdborovyZvaz.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditOkres
        '
        Me.BLookUpEditOkres.DetailMember = Nothing
        Me.BLookUpEditOkres.EditValueObject = Nothing
        Me.BLookUpEditOkres.EnterMoveNextControl = True
        Me.BLookUpEditOkres.Funkcie = Nothing
        Me.BLookUpEditOkres.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditOkres, "BLookUpEditOkres")
        Me.BLookUpEditOkres.Name = "BLookUpEditOkres"
        Me.BLookUpEditOkres.NoUpAndDown = True
        Me.BLookUpEditOkres.ParentObject = Nothing
        Me.BLookUpEditOkres.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditOkres.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditOkres.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditOkres.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditOkres.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditOkres.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditOkres.Properties.NullText = resources.GetString("BLookUpEditOkres.Properties.NullText")
        Me.BLookUpEditOkres.StyleController = Me.BLayoutControl1
        Me.BLookUpEditOkres.VypniEditTlacitka = True
        Me.BLookUpEditOkres.VypniGridTlacitko = False
        Me.BLookUpEditOkres.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDruhVlastnictva
        '
        Me.BLookUpEditDruhVlastnictva.DetailMember = Nothing
        Me.BLookUpEditDruhVlastnictva.EditValueObject = Nothing
        Me.BLookUpEditDruhVlastnictva.EnterMoveNextControl = True
        Me.BLookUpEditDruhVlastnictva.Funkcie = Nothing
        Me.BLookUpEditDruhVlastnictva.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditDruhVlastnictva, "BLookUpEditDruhVlastnictva")
        Me.BLookUpEditDruhVlastnictva.Name = "BLookUpEditDruhVlastnictva"
        Me.BLookUpEditDruhVlastnictva.NoUpAndDown = True
        Me.BLookUpEditDruhVlastnictva.ParentObject = Nothing
        Me.BLookUpEditDruhVlastnictva.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditDruhVlastnictva.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditDruhVlastnictva.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditDruhVlastnictva.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDruhVlastnictva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhVlastnictva.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhVlastnictva.Properties.NullText = resources.GetString("BLookUpEditDruhVlastnictva.Properties.NullText")
        Me.BLookUpEditDruhVlastnictva.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhVlastnictva.VypniEditTlacitka = True
        Me.BLookUpEditDruhVlastnictva.VypniGridTlacitko = False
        Me.BLookUpEditDruhVlastnictva.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditOdvetvie
        '
        Me.BLookUpEditOdvetvie.DetailMember = Nothing
        Me.BLookUpEditOdvetvie.EditValueObject = Nothing
        Me.BLookUpEditOdvetvie.EnterMoveNextControl = True
        Me.BLookUpEditOdvetvie.Funkcie = Nothing
        Me.BLookUpEditOdvetvie.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditOdvetvie, "BLookUpEditOdvetvie")
        Me.BLookUpEditOdvetvie.Name = "BLookUpEditOdvetvie"
        Me.BLookUpEditOdvetvie.NoUpAndDown = True
        Me.BLookUpEditOdvetvie.ParentObject = Nothing
        Me.BLookUpEditOdvetvie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditOdvetvie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditOdvetvie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditOdvetvie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditOdvetvie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditOdvetvie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditOdvetvie.Properties.NullText = resources.GetString("BLookUpEditOdvetvie.Properties.NullText")
        Me.BLookUpEditOdvetvie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditOdvetvie.VypniEditTlacitka = True
        Me.BLookUpEditOdvetvie.VypniGridTlacitko = False
        Me.BLookUpEditOdvetvie.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditOkec
        '
        Me.BLookUpEditOkec.DetailMember = Nothing
        Me.BLookUpEditOkec.EditValueObject = Nothing
        Me.BLookUpEditOkec.EnterMoveNextControl = True
        Me.BLookUpEditOkec.Funkcie = Nothing
        Me.BLookUpEditOkec.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditOkec, "BLookUpEditOkec")
        Me.BLookUpEditOkec.Name = "BLookUpEditOkec"
        Me.BLookUpEditOkec.NoUpAndDown = True
        Me.BLookUpEditOkec.ParentObject = Nothing
        Me.BLookUpEditOkec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditOkec.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditOkec.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditOkec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditOkec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditOkec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditOkec.Properties.NullText = resources.GetString("BLookUpEditOkec.Properties.NullText")
        Me.BLookUpEditOkec.StyleController = Me.BLayoutControl1
        Me.BLookUpEditOkec.VypniEditTlacitka = True
        Me.BLookUpEditOkec.VypniGridTlacitko = False
        Me.BLookUpEditOkec.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemOkec, Me.LayoutControlItemOdvetvie, Me.LayoutControlItemDruhVlastnictva, Me.LayoutControlItemOkres, Me.LayoutControlItemOdborovyZvaz, Me.LayoutControlItemTrhVyrobkov, Me.LayoutControlItemKolektivnaZmluva, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemOkec
        '
        Me.LayoutControlItemOkec.Control = Me.BLookUpEditOkec
        resources.ApplyResources(Me.LayoutControlItemOkec, "LayoutControlItemOkec")
        Me.LayoutControlItemOkec.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemOkec.Name = "LayoutControlItemOkec"
        Me.LayoutControlItemOkec.Size = New System.Drawing.Size(260, 30)
        Me.LayoutControlItemOkec.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItemOdvetvie
        '
        Me.LayoutControlItemOdvetvie.Control = Me.BLookUpEditOdvetvie
        resources.ApplyResources(Me.LayoutControlItemOdvetvie, "LayoutControlItemOdvetvie")
        Me.LayoutControlItemOdvetvie.Location = New System.Drawing.Point(260, 0)
        Me.LayoutControlItemOdvetvie.Name = "LayoutControlItemOdvetvie"
        Me.LayoutControlItemOdvetvie.Size = New System.Drawing.Size(260, 30)
        Me.LayoutControlItemOdvetvie.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItemDruhVlastnictva
        '
        Me.LayoutControlItemDruhVlastnictva.Control = Me.BLookUpEditDruhVlastnictva
        resources.ApplyResources(Me.LayoutControlItemDruhVlastnictva, "LayoutControlItemDruhVlastnictva")
        Me.LayoutControlItemDruhVlastnictva.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemDruhVlastnictva.Name = "LayoutControlItemDruhVlastnictva"
        Me.LayoutControlItemDruhVlastnictva.Size = New System.Drawing.Size(260, 30)
        Me.LayoutControlItemDruhVlastnictva.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItemOkres
        '
        Me.LayoutControlItemOkres.Control = Me.BLookUpEditOkres
        resources.ApplyResources(Me.LayoutControlItemOkres, "LayoutControlItemOkres")
        Me.LayoutControlItemOkres.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemOkres.Name = "LayoutControlItemOkres"
        Me.LayoutControlItemOkres.Size = New System.Drawing.Size(260, 30)
        Me.LayoutControlItemOkres.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItemOdborovyZvaz
        '
        Me.LayoutControlItemOdborovyZvaz.Control = Me.BLookUpEditOdborovyZvaz
        resources.ApplyResources(Me.LayoutControlItemOdborovyZvaz, "LayoutControlItemOdborovyZvaz")
        Me.LayoutControlItemOdborovyZvaz.Location = New System.Drawing.Point(260, 30)
        Me.LayoutControlItemOdborovyZvaz.Name = "LayoutControlItemOdborovyZvaz"
        Me.LayoutControlItemOdborovyZvaz.Size = New System.Drawing.Size(260, 30)
        Me.LayoutControlItemOdborovyZvaz.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItemTrhVyrobkov
        '
        Me.LayoutControlItemTrhVyrobkov.Control = Me.ComboBoxTrhVyrobkov
        resources.ApplyResources(Me.LayoutControlItemTrhVyrobkov, "LayoutControlItemTrhVyrobkov")
        Me.LayoutControlItemTrhVyrobkov.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemTrhVyrobkov.Name = "LayoutControlItemTrhVyrobkov"
        Me.LayoutControlItemTrhVyrobkov.Size = New System.Drawing.Size(260, 230)
        Me.LayoutControlItemTrhVyrobkov.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItemKolektivnaZmluva
        '
        Me.LayoutControlItemKolektivnaZmluva.Control = Me.ComboBoxKolektivnaZmluva
        resources.ApplyResources(Me.LayoutControlItemKolektivnaZmluva, "LayoutControlItemKolektivnaZmluva")
        Me.LayoutControlItemKolektivnaZmluva.Location = New System.Drawing.Point(260, 60)
        Me.LayoutControlItemKolektivnaZmluva.Name = "LayoutControlItemKolektivnaZmluva"
        Me.LayoutControlItemKolektivnaZmluva.Size = New System.Drawing.Size(260, 30)
        Me.LayoutControlItemKolektivnaZmluva.TextSize = New System.Drawing.Size(85, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(260, 90)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(260, 230)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BLookUpEditOkec
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(205, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(261, 30)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditOdvetvie
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(205, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem39"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(261, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditDruhVlastnictva
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(205, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem39"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(261, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditOkres
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(205, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem39"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(261, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditOdborovyZvaz
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(205, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem39"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(261, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.ComboBoxTrhVyrobkov
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(158, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem8"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(401, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.ComboBoxKolektivnaZmluva
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(158, 30)
        Me.LayoutControlItem14.Name = "LayoutControlItem8"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(401, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(93, 13)
        '
        'parPamStatistiky
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPamStatistiky"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.ComboBoxKolektivnaZmluva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxTrhVyrobkov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditOdborovyZvaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditOkres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhVlastnictva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditOdvetvie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditOkec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOkec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOdvetvie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhVlastnictva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOkres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOdborovyZvaz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTrhVyrobkov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKolektivnaZmluva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup

    Friend WithEvents BLookUpEditOdborovyZvaz As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditOkres As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditDruhVlastnictva As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditOdvetvie As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditOkec As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemOkec As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemOdvetvie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDruhVlastnictva As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemOkres As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemOdborovyZvaz As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem39 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ComboBoxKolektivnaZmluva As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents ComboBoxTrhVyrobkov As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTrhVyrobkov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemKolektivnaZmluva As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
