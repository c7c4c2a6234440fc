<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parGlobalne
    Inherits _parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parGlobalne))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonArchivovatAuditlog = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSpinEditDniArchivacie = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditPokrocileNastroje = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLinkPocetPrihlasenych = New ObneDor.Fw.Win.bLinkLabel()
        Me.BCheckEditMinimizeDoSysTray = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAutoStart = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKontrolaAktualizacii = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonAsociaovatEso = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVypisParametrov = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditZalohovat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAutomatArchivaciaAuditlog = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditUzivatelArchivacia = New ObneDor.Fw.Win.bLookUpEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSpinEditDniArchivacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPokrocileNastroje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMinimizeDoSysTray.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAutoStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKontrolaAktualizacii.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZalohovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAutomatArchivaciaAuditlog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUzivatelArchivacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonArchivovatAuditlog)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditDniArchivacie)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPokrocileNastroje)
        Me.BLayoutControl1.Controls.Add(Me.BLinkPocetPrihlasenych)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMinimizeDoSysTray)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAutoStart)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKontrolaAktualizacii)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonAsociaovatEso)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVypisParametrov)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZalohovat)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAutomatArchivaciaAuditlog)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUzivatelArchivacia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1089, 122, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButtonArchivovatAuditlog
        '
        Me.BSimpleButtonArchivovatAuditlog.EnterIndex = 0
        Me.BSimpleButtonArchivovatAuditlog.EnterMoveNextControl = False
        Me.BSimpleButtonArchivovatAuditlog.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonArchivovatAuditlog, "BSimpleButtonArchivovatAuditlog")
        Me.BSimpleButtonArchivovatAuditlog.Name = "BSimpleButtonArchivovatAuditlog"
        Me.BSimpleButtonArchivovatAuditlog.PaintDisabledAsEnabled = False
        Me.BSimpleButtonArchivovatAuditlog.StyleController = Me.BLayoutControl1
        '
        'BSpinEditDniArchivacie
        '
        resources.ApplyResources(Me.BSpinEditDniArchivacie, "BSpinEditDniArchivacie")
        Me.BSpinEditDniArchivacie.Name = "BSpinEditDniArchivacie"
        Me.BSpinEditDniArchivacie.NoUpAndDown = True
        Me.BSpinEditDniArchivacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditDniArchivacie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditDniArchivacie.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.BSpinEditDniArchivacie.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditDniArchivacie.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPokrocileNastroje
        '
        Me.BCheckEditPokrocileNastroje.EnterIndex = 0
        Me.BCheckEditPokrocileNastroje.EnterMoveNextControl = True
        Me.BCheckEditPokrocileNastroje.EnterStop = False
        Me.BCheckEditPokrocileNastroje.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPokrocileNastroje, "BCheckEditPokrocileNastroje")
        Me.BCheckEditPokrocileNastroje.Name = "BCheckEditPokrocileNastroje"
        Me.BCheckEditPokrocileNastroje.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPokrocileNastroje.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPokrocileNastroje.Properties.Caption = resources.GetString("BCheckEditPokrocileNastroje.Properties.Caption")
        Me.BCheckEditPokrocileNastroje.StyleController = Me.BLayoutControl1
        '
        'BLinkPocetPrihlasenych
        '
        Me.BLinkPocetPrihlasenych.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkPocetPrihlasenych, "BLinkPocetPrihlasenych")
        Me.BLinkPocetPrihlasenych.Name = "BLinkPocetPrihlasenych"
        '
        'BCheckEditMinimizeDoSysTray
        '
        Me.BCheckEditMinimizeDoSysTray.EnterIndex = 0
        Me.BCheckEditMinimizeDoSysTray.EnterMoveNextControl = True
        Me.BCheckEditMinimizeDoSysTray.EnterStop = False
        Me.BCheckEditMinimizeDoSysTray.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditMinimizeDoSysTray, "BCheckEditMinimizeDoSysTray")
        Me.BCheckEditMinimizeDoSysTray.Name = "BCheckEditMinimizeDoSysTray"
        Me.BCheckEditMinimizeDoSysTray.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditMinimizeDoSysTray.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditMinimizeDoSysTray.Properties.Caption = resources.GetString("BCheckEditMinimizeDoSysTray.Properties.Caption")
        Me.BCheckEditMinimizeDoSysTray.StyleController = Me.BLayoutControl1
        '
        'BCheckEditAutoStart
        '
        Me.BCheckEditAutoStart.EnterIndex = 0
        Me.BCheckEditAutoStart.EnterMoveNextControl = True
        Me.BCheckEditAutoStart.EnterStop = False
        Me.BCheckEditAutoStart.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutoStart, "BCheckEditAutoStart")
        Me.BCheckEditAutoStart.Name = "BCheckEditAutoStart"
        Me.BCheckEditAutoStart.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditAutoStart.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditAutoStart.Properties.Caption = resources.GetString("BCheckEditAutoStart.Properties.Caption")
        Me.BCheckEditAutoStart.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKontrolaAktualizacii
        '
        Me.BCheckEditKontrolaAktualizacii.EnterIndex = 0
        Me.BCheckEditKontrolaAktualizacii.EnterMoveNextControl = True
        Me.BCheckEditKontrolaAktualizacii.EnterStop = False
        Me.BCheckEditKontrolaAktualizacii.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKontrolaAktualizacii, "BCheckEditKontrolaAktualizacii")
        Me.BCheckEditKontrolaAktualizacii.Name = "BCheckEditKontrolaAktualizacii"
        Me.BCheckEditKontrolaAktualizacii.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditKontrolaAktualizacii.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditKontrolaAktualizacii.Properties.Caption = resources.GetString("BCheckEditKontrolaAktualizacii.Properties.Caption")
        Me.BCheckEditKontrolaAktualizacii.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonAsociaovatEso
        '
        Me.BSimpleButtonAsociaovatEso.EnterIndex = 0
        Me.BSimpleButtonAsociaovatEso.EnterMoveNextControl = False
        Me.BSimpleButtonAsociaovatEso.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonAsociaovatEso, "BSimpleButtonAsociaovatEso")
        Me.BSimpleButtonAsociaovatEso.Name = "BSimpleButtonAsociaovatEso"
        Me.BSimpleButtonAsociaovatEso.PaintDisabledAsEnabled = False
        Me.BSimpleButtonAsociaovatEso.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonVypisParametrov
        '
        Me.BSimpleButtonVypisParametrov.EnterIndex = 0
        Me.BSimpleButtonVypisParametrov.EnterMoveNextControl = False
        Me.BSimpleButtonVypisParametrov.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonVypisParametrov, "BSimpleButtonVypisParametrov")
        Me.BSimpleButtonVypisParametrov.Name = "BSimpleButtonVypisParametrov"
        Me.BSimpleButtonVypisParametrov.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVypisParametrov.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZalohovat
        '
        Me.BCheckEditZalohovat.EnterIndex = 0
        Me.BCheckEditZalohovat.EnterMoveNextControl = True
        Me.BCheckEditZalohovat.EnterStop = False
        Me.BCheckEditZalohovat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZalohovat, "BCheckEditZalohovat")
        Me.BCheckEditZalohovat.Name = "BCheckEditZalohovat"
        Me.BCheckEditZalohovat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditZalohovat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditZalohovat.Properties.Caption = resources.GetString("BCheckEditZalohovat.Properties.Caption")
        Me.BCheckEditZalohovat.StyleController = Me.BLayoutControl1
        '
        'BCheckEditAutomatArchivaciaAuditlog
        '
        Me.BCheckEditAutomatArchivaciaAuditlog.EnterIndex = 0
        Me.BCheckEditAutomatArchivaciaAuditlog.EnterMoveNextControl = True
        Me.BCheckEditAutomatArchivaciaAuditlog.EnterStop = False
        Me.BCheckEditAutomatArchivaciaAuditlog.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutomatArchivaciaAuditlog, "BCheckEditAutomatArchivaciaAuditlog")
        Me.BCheckEditAutomatArchivaciaAuditlog.Name = "BCheckEditAutomatArchivaciaAuditlog"
        Me.BCheckEditAutomatArchivaciaAuditlog.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditAutomatArchivaciaAuditlog.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditAutomatArchivaciaAuditlog.Properties.Caption = resources.GetString("BCheckEditAutomatArchivaciaAuditlog.Properties.Caption")
        Me.BCheckEditAutomatArchivaciaAuditlog.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditUzivatelArchivacia
        '
        Me.BLookUpEditUzivatelArchivacia.DajLenPrezeranie = False
        Me.BLookUpEditUzivatelArchivacia.EditValueObject = Nothing
        Me.BLookUpEditUzivatelArchivacia.EnterIndex = 0
        Me.BLookUpEditUzivatelArchivacia.EnterMoveNextControl = True
        Me.BLookUpEditUzivatelArchivacia.EnterStop = False
        Me.BLookUpEditUzivatelArchivacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUzivatelArchivacia, "BLookUpEditUzivatelArchivacia")
        Me.BLookUpEditUzivatelArchivacia.Name = "BLookUpEditUzivatelArchivacia"
        Me.BLookUpEditUzivatelArchivacia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUzivatelArchivacia.NoUpAndDown = True
        Me.BLookUpEditUzivatelArchivacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUzivatelArchivacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUzivatelArchivacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUzivatelArchivacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditUzivatelArchivacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUzivatelArchivacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUzivatelArchivacia.Properties.NullText = resources.GetString("BLookUpEditUzivatelArchivacia.Properties.NullText")
        Me.BLookUpEditUzivatelArchivacia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUzivatelArchivacia.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.SimpleLabelItem1, Me.EmptySpaceItem3, Me.SimpleLabelItem2, Me.EmptySpaceItem4, Me.LayoutControlItem6, Me.SimpleLabelItem3, Me.LayoutControlItem7, Me.EmptySpaceItem5, Me.BLayoutControlItem1, Me.LayoutControlItem11, Me.EmptySpaceItem6, Me.SimpleLabelItem4, Me.BLayoutControlItem2, Me.EmptySpaceItem1, Me.SimpleLabelItem5, Me.LayoutControlItem2, Me.EmptySpaceItem7, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(611, 548)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 337)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(591, 167)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLinkPocetPrihlasenych
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 504)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(591, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditKontrolaAktualizacii
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(591, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCheckEditAutoStart
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(591, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckEditMinimizeDoSysTray
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(591, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditZalohovat
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(591, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(591, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(205, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 113)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(591, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 217)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(591, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(205, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 258)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(591, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditPokrocileNastroje
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 234)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(591, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 123)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(591, 17)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(205, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditAutomatArchivaciaAuditlog
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(360, 24)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(360, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(360, 26)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 207)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(591, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSpinEditDniArchivacie
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(360, 140)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(74, 24)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(74, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(74, 26)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Left
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(15, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLookUpEditUzivatelArchivacia
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 166)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(360, 24)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(360, 24)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(360, 24)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(240, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(360, 166)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(231, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.AppearanceItemCaptionDisabled.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaptionDisabled.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem4.AppearanceItemCaptionDisabled.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 190)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(591, 17)
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(511, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonArchivovatAuditlog
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(444, 140)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(147, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(434, 140)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonAsociaovatEso
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 285)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(360, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AllowHotTrack = False
        Me.SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem5.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 268)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(591, 17)
        resources.ApplyResources(Me.SimpleLabelItem5, "SimpleLabelItem5")
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(205, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButton1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 285)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(360, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(360, 285)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(231, 52)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButtonVypisParametrov
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 311)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(360, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'parGlobalne
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parGlobalne"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSpinEditDniArchivacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPokrocileNastroje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMinimizeDoSysTray.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAutoStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKontrolaAktualizacii.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZalohovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAutomatArchivaciaAuditlog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUzivatelArchivacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditKontrolaAktualizacii As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BSimpleButtonAsociaovatEso As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BCheckEditAutoStart As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMinimizeDoSysTray As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLinkPocetPrihlasenych As ObneDor.Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPokrocileNastroje As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonVypisParametrov As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BCheckEditZalohovat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSpinEditDniArchivacie As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BCheckEditAutomatArchivaciaAuditlog As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUzivatelArchivacia As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonArchivovatAuditlog As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
End Class
