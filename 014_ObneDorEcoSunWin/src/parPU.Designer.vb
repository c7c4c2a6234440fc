<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parPU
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPU))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditGenerovatPriamoDoDennika = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditGenDavNezlucovatPolozky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVyzadovatHS = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditUcetHV = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditHkPoHs = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditGenDavNaUzivatela = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditUcetPZ = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetZS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetKS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetZPE = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetHVS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditDruhDokUD = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditDruhDokOD = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditGenerovatPriamoDoDennika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditGenDavNezlucovatPolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyzadovatHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetHV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditHkPoHs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditGenDavNaUzivatela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetPZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetZS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetKS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetZPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetHVS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhDokUD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhDokOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGenerovatPriamoDoDennika)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGenDavNezlucovatPolozky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyzadovatHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetHV)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditHkPoHs)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGenDavNaUzivatela)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetPZ)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetZS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetKS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetZPE)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetHVS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhDokUD)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhDokOD)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(817, 283, 630, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditGenerovatPriamoDoDennika
        '
        Me.BCheckEditGenerovatPriamoDoDennika.EnterIndex = 0
        Me.BCheckEditGenerovatPriamoDoDennika.EnterStop = False
        Me.BCheckEditGenerovatPriamoDoDennika.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditGenerovatPriamoDoDennika, "BCheckEditGenerovatPriamoDoDennika")
        Me.BCheckEditGenerovatPriamoDoDennika.Name = "BCheckEditGenerovatPriamoDoDennika"
        Me.BCheckEditGenerovatPriamoDoDennika.Properties.Caption = resources.GetString("BCheckEditGenerovatPriamoDoDennika.Properties.Caption")
        Me.BCheckEditGenerovatPriamoDoDennika.StyleController = Me.BLayoutControl1
        '
        'BCheckEditGenDavNezlucovatPolozky
        '
        Me.BCheckEditGenDavNezlucovatPolozky.EnterIndex = 0
        Me.BCheckEditGenDavNezlucovatPolozky.EnterStop = False
        Me.BCheckEditGenDavNezlucovatPolozky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditGenDavNezlucovatPolozky, "BCheckEditGenDavNezlucovatPolozky")
        Me.BCheckEditGenDavNezlucovatPolozky.Name = "BCheckEditGenDavNezlucovatPolozky"
        Me.BCheckEditGenDavNezlucovatPolozky.Properties.Caption = resources.GetString("BCheckEditGenDavNezlucovatPolozky.Properties.Caption")
        Me.BCheckEditGenDavNezlucovatPolozky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVyzadovatHS
        '
        Me.BCheckEditVyzadovatHS.EnterIndex = 0
        Me.BCheckEditVyzadovatHS.EnterStop = False
        Me.BCheckEditVyzadovatHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyzadovatHS, "BCheckEditVyzadovatHS")
        Me.BCheckEditVyzadovatHS.Name = "BCheckEditVyzadovatHS"
        Me.BCheckEditVyzadovatHS.Properties.Caption = resources.GetString("BCheckEditVyzadovatHS.Properties.Caption")
        Me.BCheckEditVyzadovatHS.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditUcetHV
        '
        Me.BLookUpEditUcetHV.DajLenPrezeranie = False
        Me.BLookUpEditUcetHV.EditValueObject = Nothing
        Me.BLookUpEditUcetHV.EnterIndex = 0
        Me.BLookUpEditUcetHV.EnterStop = False
        Me.BLookUpEditUcetHV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetHV, "BLookUpEditUcetHV")
        Me.BLookUpEditUcetHV.Name = "BLookUpEditUcetHV"
        Me.BLookUpEditUcetHV.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetHV.NoUpAndDown = True
        Me.BLookUpEditUcetHV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetHV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetHV.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetHV.VypniTriBodkyTlacitka = False
        '
        'BCheckEditHkPoHs
        '
        Me.BCheckEditHkPoHs.EnterIndex = 0
        Me.BCheckEditHkPoHs.EnterStop = False
        Me.BCheckEditHkPoHs.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditHkPoHs, "BCheckEditHkPoHs")
        Me.BCheckEditHkPoHs.Name = "BCheckEditHkPoHs"
        Me.BCheckEditHkPoHs.Properties.Caption = resources.GetString("BCheckEditHkPoHs.Properties.Caption")
        Me.BCheckEditHkPoHs.StyleController = Me.BLayoutControl1
        '
        'BCheckEditGenDavNaUzivatela
        '
        Me.BCheckEditGenDavNaUzivatela.EnterIndex = 0
        Me.BCheckEditGenDavNaUzivatela.EnterStop = False
        Me.BCheckEditGenDavNaUzivatela.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditGenDavNaUzivatela, "BCheckEditGenDavNaUzivatela")
        Me.BCheckEditGenDavNaUzivatela.Name = "BCheckEditGenDavNaUzivatela"
        Me.BCheckEditGenDavNaUzivatela.Properties.Caption = resources.GetString("BCheckEditGenDavNaUzivatela.Properties.Caption")
        Me.BCheckEditGenDavNaUzivatela.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditUcetPZ
        '
        Me.BLookUpEditUcetPZ.DajLenPrezeranie = False
        Me.BLookUpEditUcetPZ.EditValueObject = Nothing
        Me.BLookUpEditUcetPZ.EnterIndex = 0
        Me.BLookUpEditUcetPZ.EnterStop = False
        Me.BLookUpEditUcetPZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetPZ, "BLookUpEditUcetPZ")
        Me.BLookUpEditUcetPZ.Name = "BLookUpEditUcetPZ"
        Me.BLookUpEditUcetPZ.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetPZ.NoUpAndDown = True
        Me.BLookUpEditUcetPZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetPZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetPZ.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetPZ.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetZS
        '
        Me.BLookUpEditUcetZS.DajLenPrezeranie = False
        Me.BLookUpEditUcetZS.EditValueObject = Nothing
        Me.BLookUpEditUcetZS.EnterIndex = 0
        Me.BLookUpEditUcetZS.EnterStop = False
        Me.BLookUpEditUcetZS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetZS, "BLookUpEditUcetZS")
        Me.BLookUpEditUcetZS.Name = "BLookUpEditUcetZS"
        Me.BLookUpEditUcetZS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetZS.NoUpAndDown = True
        Me.BLookUpEditUcetZS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetZS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetZS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetZS.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetKS
        '
        Me.BLookUpEditUcetKS.DajLenPrezeranie = False
        Me.BLookUpEditUcetKS.EditValueObject = Nothing
        Me.BLookUpEditUcetKS.EnterIndex = 0
        Me.BLookUpEditUcetKS.EnterStop = False
        Me.BLookUpEditUcetKS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetKS, "BLookUpEditUcetKS")
        Me.BLookUpEditUcetKS.Name = "BLookUpEditUcetKS"
        Me.BLookUpEditUcetKS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetKS.NoUpAndDown = True
        Me.BLookUpEditUcetKS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetKS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetKS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetKS.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetZPE
        '
        Me.BLookUpEditUcetZPE.DajLenPrezeranie = False
        Me.BLookUpEditUcetZPE.EditValueObject = Nothing
        Me.BLookUpEditUcetZPE.EnterIndex = 0
        Me.BLookUpEditUcetZPE.EnterStop = False
        Me.BLookUpEditUcetZPE.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetZPE, "BLookUpEditUcetZPE")
        Me.BLookUpEditUcetZPE.Name = "BLookUpEditUcetZPE"
        Me.BLookUpEditUcetZPE.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetZPE.NoUpAndDown = True
        Me.BLookUpEditUcetZPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetZPE.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetZPE.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetZPE.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetHVS
        '
        Me.BLookUpEditUcetHVS.DajLenPrezeranie = False
        Me.BLookUpEditUcetHVS.EditValueObject = Nothing
        Me.BLookUpEditUcetHVS.EnterIndex = 0
        Me.BLookUpEditUcetHVS.EnterStop = False
        Me.BLookUpEditUcetHVS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetHVS, "BLookUpEditUcetHVS")
        Me.BLookUpEditUcetHVS.Name = "BLookUpEditUcetHVS"
        Me.BLookUpEditUcetHVS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetHVS.NoUpAndDown = True
        Me.BLookUpEditUcetHVS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetHVS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetHVS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetHVS.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDruhDokUD
        '
        Me.BLookUpEditDruhDokUD.DajLenPrezeranie = False
        Me.BLookUpEditDruhDokUD.EditValueObject = Nothing
        Me.BLookUpEditDruhDokUD.EnterIndex = 0
        Me.BLookUpEditDruhDokUD.EnterStop = False
        Me.BLookUpEditDruhDokUD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDruhDokUD, "BLookUpEditDruhDokUD")
        Me.BLookUpEditDruhDokUD.Name = "BLookUpEditDruhDokUD"
        Me.BLookUpEditDruhDokUD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhDokUD.NoUpAndDown = True
        Me.BLookUpEditDruhDokUD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhDokUD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhDokUD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhDokUD.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDruhDokOD
        '
        Me.BLookUpEditDruhDokOD.DajLenPrezeranie = False
        Me.BLookUpEditDruhDokOD.EditValueObject = Nothing
        Me.BLookUpEditDruhDokOD.EnterIndex = 0
        Me.BLookUpEditDruhDokOD.EnterStop = False
        Me.BLookUpEditDruhDokOD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDruhDokOD, "BLookUpEditDruhDokOD")
        Me.BLookUpEditDruhDokOD.Name = "BLookUpEditDruhDokOD"
        Me.BLookUpEditDruhDokOD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhDokOD.NoUpAndDown = True
        Me.BLookUpEditDruhDokOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhDokOD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhDokOD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhDokOD.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem1, Me.BLayoutControlItem1, Me.SimpleLabelItem3, Me.BLayoutControlItem2, Me.EmptySpaceItem3, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.EmptySpaceItem5, Me.BLayoutControlItem5, Me.SimpleLabelItem2, Me.LayoutControlItem5, Me.BLayoutControlItem8, Me.EmptySpaceItem4, Me.BLayoutControlItem9, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.EmptySpaceItem2, Me.EmptySpaceItem6, Me.BLayoutControlItem18})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(728, 461)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(708, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditHkPoHs
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(698, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 162)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(698, 25)
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditUcetHV
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 187)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(439, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(305, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(439, 187)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(259, 96)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLookUpEditUcetPZ
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 211)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(439, 24)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(305, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLookUpEditUcetZS
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 235)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(439, 24)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(305, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BLookUpEditUcetZPE
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 283)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(439, 24)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(305, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BLookUpEditUcetHVS
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 307)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(439, 24)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(305, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(439, 283)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(259, 48)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BLookUpEditUcetKS
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 259)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(439, 24)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(305, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 65)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(698, 25)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditGenDavNaUzivatela
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(698, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BLookUpEditDruhDokUD
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 331)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(439, 24)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(305, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(439, 331)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(259, 48)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BLookUpEditDruhDokOD
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 355)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(439, 24)
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(305, 13)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCheckEditVyzadovatHS
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(698, 24)
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCheckEditGenDavNezlucovatPolozky
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 114)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(698, 24)
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(698, 17)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 362)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 379)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(708, 62)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.BCheckEditGenerovatPriamoDoDennika
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(0, 138)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(698, 24)
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem35
        '
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem1
        '
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem1.Name = "LayoutControlItem35"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem2
        '
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem2.Name = "LayoutControlItem35"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(123, 16)
        '
        'parPU
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPU"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditGenerovatPriamoDoDennika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGenDavNezlucovatPolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyzadovatHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetHV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditHkPoHs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGenDavNaUzivatela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetPZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetZS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetKS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetZPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetHVS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhDokUD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhDokOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditGenDavNaUzivatela As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditHkPoHs As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLookUpEditUcetHV As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditUcetPZ As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditUcetZS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditUcetKS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditUcetZPE As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditUcetHVS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditDruhDokUD As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditDruhDokOD As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditVyzadovatHS As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditGenDavNezlucovatPolozky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditGenerovatPriamoDoDennika As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
End Class
