Namespace EcoSun.Win.Pu
Partial Class ImportWinJU
    Inherits ObneDor.EcoSun.Win.ImportWinVfp

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportWinJU))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonDennik09 = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnDennikPS = New ObneDor.EcoSun.Win.bButtonImport()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditPokracovatNapriekChybe = New ObneDor.Fw.Win.bCheckEdit()
        Me.btOstatnyEM = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnOdpisovanyEM = New ObneDor.EcoSun.Win.bButtonImport()
        Me.BCheckEditZachovatCiselniky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZachovatNastavenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonVycistiPU = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnImportRest = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnImportAll = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnDodod = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnSkupPartnerov = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnOrgJed = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnZakazky = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnPohyby = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnHS = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnUzivatelia = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnVlastnaFirma = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnDruhyDok = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnDph = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnParDen = New ObneDor.EcoSun.Win.bButtonImport()
        Me.BSimpleButton26 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton25 = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnNacitajVFP = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnPripravRok = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEdit2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditRok = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditAktPolExistDokl = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditLogujLenChyby = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.BMemoEditImport = New ObneDor.Fw.Win.bMemoEdit()
        Me.BButtonAdresaWinOasis = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSimpleButtonLogSubor = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnDennik = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnCiselnikyEM = New ObneDor.EcoSun.Win.bButtonImport()
        Me.BTextEditCisloFaPreImport = New ObneDor.Fw.Win.bTextEdit()
        Me.btnJU_agendy = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnSocialnyFond = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnInePohladavkyZavazky = New ObneDor.EcoSun.Win.bButtonImport()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupImport = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem16 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem22 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemJuAgendy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSocialnyFond = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemInePohladavkyZavazky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroupPriebeh = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupParametre = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem17 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem18 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem21 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem43 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.btnPrepocty = New ObneDor.EcoSun.Win.bButtonImport()
        Me.BLayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPokracovatNapriekChybe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZachovatCiselniky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZachovatNastavenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAktPolExistDokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditLogujLenChyby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonAdresaWinOasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloFaPreImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemJuAgendy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSocialnyFond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemInePohladavkyZavazky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPriebeh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDennik09)
        Me.BLayoutControl1.Controls.Add(Me.btnDennikPS)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPokracovatNapriekChybe)
        Me.BLayoutControl1.Controls.Add(Me.btOstatnyEM)
        Me.BLayoutControl1.Controls.Add(Me.btnOdpisovanyEM)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZachovatCiselniky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZachovatNastavenia)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVycistiPU)
        Me.BLayoutControl1.Controls.Add(Me.btnImportRest)
        Me.BLayoutControl1.Controls.Add(Me.btnImportAll)
        Me.BLayoutControl1.Controls.Add(Me.btnDodod)
        Me.BLayoutControl1.Controls.Add(Me.btnSkupPartnerov)
        Me.BLayoutControl1.Controls.Add(Me.btnOrgJed)
        Me.BLayoutControl1.Controls.Add(Me.btnZakazky)
        Me.BLayoutControl1.Controls.Add(Me.btnPohyby)
        Me.BLayoutControl1.Controls.Add(Me.btnHS)
        Me.BLayoutControl1.Controls.Add(Me.btnUzivatelia)
        Me.BLayoutControl1.Controls.Add(Me.btnVlastnaFirma)
        Me.BLayoutControl1.Controls.Add(Me.btnDruhyDok)
        Me.BLayoutControl1.Controls.Add(Me.btnDph)
        Me.BLayoutControl1.Controls.Add(Me.btnParDen)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton26)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton25)
        Me.BLayoutControl1.Controls.Add(Me.btnNacitajVFP)
        Me.BLayoutControl1.Controls.Add(Me.btnPripravRok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAktPolExistDokl)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditLogujLenChyby)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditImport)
        Me.BLayoutControl1.Controls.Add(Me.BButtonAdresaWinOasis)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonLogSubor)
        Me.BLayoutControl1.Controls.Add(Me.btnDennik)
        Me.BLayoutControl1.Controls.Add(Me.btnCiselnikyEM)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloFaPreImport)
        Me.BLayoutControl1.Controls.Add(Me.btnJU_agendy)
        Me.BLayoutControl1.Controls.Add(Me.btnSocialnyFond)
        Me.BLayoutControl1.Controls.Add(Me.btnInePohladavkyZavazky)
        Me.BLayoutControl1.Controls.Add(Me.btnPrepocty)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem16, Me.LayoutControlItem17})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(883, 195, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButtonDennik09
        '
        Me.BSimpleButtonDennik09.EnterIndex = 0
        Me.BSimpleButtonDennik09.EnterMoveNextControl = False
        Me.BSimpleButtonDennik09.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonDennik09, "BSimpleButtonDennik09")
        Me.BSimpleButtonDennik09.Name = "BSimpleButtonDennik09"
        Me.BSimpleButtonDennik09.PaintDisabledAsEnabled = False
        Me.BSimpleButtonDennik09.StyleController = Me.BLayoutControl1
        '
        'btnDennikPS
        '
        resources.ApplyResources(Me.btnDennikPS, "btnDennikPS")
        Me.btnDennikPS.Name = "btnDennikPS"
        Me.btnDennikPS.PopupMenu = Nothing
        Me.btnDennikPS.StyleController = Me.BLayoutControl1
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.Properties.ReadOnly = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        Me.BTextEdit1.TabStop = False
        '
        'BCheckEditPokracovatNapriekChybe
        '
        Me.BCheckEditPokracovatNapriekChybe.EnterIndex = 0
        Me.BCheckEditPokracovatNapriekChybe.EnterStop = False
        Me.BCheckEditPokracovatNapriekChybe.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPokracovatNapriekChybe, "BCheckEditPokracovatNapriekChybe")
        Me.BCheckEditPokracovatNapriekChybe.Name = "BCheckEditPokracovatNapriekChybe"
        Me.BCheckEditPokracovatNapriekChybe.Properties.Caption = resources.GetString("BCheckEditPokracovatNapriekChybe.Properties.Caption")
        Me.BCheckEditPokracovatNapriekChybe.StyleController = Me.BLayoutControl1
        '
        'btOstatnyEM
        '
        resources.ApplyResources(Me.btOstatnyEM, "btOstatnyEM")
        Me.btOstatnyEM.Name = "btOstatnyEM"
        Me.btOstatnyEM.PopupMenu = Nothing
        Me.btOstatnyEM.StyleController = Me.BLayoutControl1
        '
        'btnOdpisovanyEM
        '
        resources.ApplyResources(Me.btnOdpisovanyEM, "btnOdpisovanyEM")
        Me.btnOdpisovanyEM.Name = "btnOdpisovanyEM"
        Me.btnOdpisovanyEM.PopupMenu = Nothing
        Me.btnOdpisovanyEM.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZachovatCiselniky
        '
        Me.BCheckEditZachovatCiselniky.EnterIndex = 0
        Me.BCheckEditZachovatCiselniky.EnterStop = False
        Me.BCheckEditZachovatCiselniky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZachovatCiselniky, "BCheckEditZachovatCiselniky")
        Me.BCheckEditZachovatCiselniky.Name = "BCheckEditZachovatCiselniky"
        Me.BCheckEditZachovatCiselniky.Properties.Caption = resources.GetString("BCheckEditZachovatCiselniky.Properties.Caption")
        Me.BCheckEditZachovatCiselniky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZachovatNastavenia
        '
        Me.BCheckEditZachovatNastavenia.EnterIndex = 0
        Me.BCheckEditZachovatNastavenia.EnterStop = False
        Me.BCheckEditZachovatNastavenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZachovatNastavenia, "BCheckEditZachovatNastavenia")
        Me.BCheckEditZachovatNastavenia.Name = "BCheckEditZachovatNastavenia"
        Me.BCheckEditZachovatNastavenia.Properties.Caption = resources.GetString("BCheckEditZachovatNastavenia.Properties.Caption")
        Me.BCheckEditZachovatNastavenia.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonVycistiPU
        '
        Me.BSimpleButtonVycistiPU.EnterIndex = 0
        Me.BSimpleButtonVycistiPU.EnterMoveNextControl = False
        Me.BSimpleButtonVycistiPU.EnterStop = False
        Me.BSimpleButtonVycistiPU.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVycistiPU.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonVycistiPU, "BSimpleButtonVycistiPU")
        Me.BSimpleButtonVycistiPU.Name = "BSimpleButtonVycistiPU"
        Me.BSimpleButtonVycistiPU.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVycistiPU.StyleController = Me.BLayoutControl1
        '
        'btnImportRest
        '
        Me.btnImportRest.EnterIndex = 0
        Me.btnImportRest.EnterMoveNextControl = False
        Me.btnImportRest.EnterStop = False
        resources.ApplyResources(Me.btnImportRest, "btnImportRest")
        Me.btnImportRest.Name = "btnImportRest"
        Me.btnImportRest.PaintDisabledAsEnabled = False
        Me.btnImportRest.StyleController = Me.BLayoutControl1
        '
        'btnImportAll
        '
        Me.btnImportAll.Appearance.FontStyleDelta = CType(resources.GetObject("btnImportAll.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.btnImportAll.Appearance.Options.UseFont = True
        Me.btnImportAll.EnterIndex = 0
        Me.btnImportAll.EnterMoveNextControl = False
        Me.btnImportAll.EnterStop = False
        resources.ApplyResources(Me.btnImportAll, "btnImportAll")
        Me.btnImportAll.Name = "btnImportAll"
        Me.btnImportAll.PaintDisabledAsEnabled = False
        Me.btnImportAll.StyleController = Me.BLayoutControl1
        '
        'btnDodod
        '
        resources.ApplyResources(Me.btnDodod, "btnDodod")
        Me.btnDodod.Name = "btnDodod"
        Me.btnDodod.PopupMenu = Nothing
        Me.btnDodod.StyleController = Me.BLayoutControl1
        '
        'btnSkupPartnerov
        '
        resources.ApplyResources(Me.btnSkupPartnerov, "btnSkupPartnerov")
        Me.btnSkupPartnerov.Name = "btnSkupPartnerov"
        Me.btnSkupPartnerov.PopupMenu = Nothing
        Me.btnSkupPartnerov.StyleController = Me.BLayoutControl1
        '
        'btnOrgJed
        '
        resources.ApplyResources(Me.btnOrgJed, "btnOrgJed")
        Me.btnOrgJed.Name = "btnOrgJed"
        Me.btnOrgJed.PopupMenu = Nothing
        Me.btnOrgJed.StyleController = Me.BLayoutControl1
        '
        'btnZakazky
        '
        resources.ApplyResources(Me.btnZakazky, "btnZakazky")
        Me.btnZakazky.Name = "btnZakazky"
        Me.btnZakazky.PopupMenu = Nothing
        Me.btnZakazky.StyleController = Me.BLayoutControl1
        '
        'btnPohyby
        '
        resources.ApplyResources(Me.btnPohyby, "btnPohyby")
        Me.btnPohyby.Name = "btnPohyby"
        Me.btnPohyby.PopupMenu = Nothing
        Me.btnPohyby.StyleController = Me.BLayoutControl1
        '
        'btnHS
        '
        resources.ApplyResources(Me.btnHS, "btnHS")
        Me.btnHS.Name = "btnHS"
        Me.btnHS.PopupMenu = Nothing
        Me.btnHS.StyleController = Me.BLayoutControl1
        '
        'btnUzivatelia
        '
        resources.ApplyResources(Me.btnUzivatelia, "btnUzivatelia")
        Me.btnUzivatelia.Name = "btnUzivatelia"
        Me.btnUzivatelia.PopupMenu = Nothing
        Me.btnUzivatelia.StyleController = Me.BLayoutControl1
        '
        'btnVlastnaFirma
        '
        resources.ApplyResources(Me.btnVlastnaFirma, "btnVlastnaFirma")
        Me.btnVlastnaFirma.Name = "btnVlastnaFirma"
        Me.btnVlastnaFirma.PopupMenu = Nothing
        Me.btnVlastnaFirma.StyleController = Me.BLayoutControl1
        '
        'btnDruhyDok
        '
        resources.ApplyResources(Me.btnDruhyDok, "btnDruhyDok")
        Me.btnDruhyDok.Name = "btnDruhyDok"
        Me.btnDruhyDok.PopupMenu = Nothing
        Me.btnDruhyDok.StyleController = Me.BLayoutControl1
        '
        'btnDph
        '
        resources.ApplyResources(Me.btnDph, "btnDph")
        Me.btnDph.Name = "btnDph"
        Me.btnDph.PopupMenu = Nothing
        Me.btnDph.StyleController = Me.BLayoutControl1
        '
        'btnParDen
        '
        resources.ApplyResources(Me.btnParDen, "btnParDen")
        Me.btnParDen.Name = "btnParDen"
        Me.btnParDen.PopupMenu = Nothing
        Me.btnParDen.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton26
        '
        Me.BSimpleButton26.EnterIndex = 0
        Me.BSimpleButton26.EnterMoveNextControl = False
        Me.BSimpleButton26.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton26, "BSimpleButton26")
        Me.BSimpleButton26.Name = "BSimpleButton26"
        Me.BSimpleButton26.PaintDisabledAsEnabled = False
        Me.BSimpleButton26.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton25
        '
        Me.BSimpleButton25.EnterIndex = 0
        Me.BSimpleButton25.EnterMoveNextControl = False
        Me.BSimpleButton25.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton25, "BSimpleButton25")
        Me.BSimpleButton25.Name = "BSimpleButton25"
        Me.BSimpleButton25.PaintDisabledAsEnabled = False
        Me.BSimpleButton25.StyleController = Me.BLayoutControl1
        '
        'btnNacitajVFP
        '
        Me.btnNacitajVFP.EnterIndex = 0
        Me.btnNacitajVFP.EnterMoveNextControl = False
        Me.btnNacitajVFP.EnterStop = False
        resources.ApplyResources(Me.btnNacitajVFP, "btnNacitajVFP")
        Me.btnNacitajVFP.Name = "btnNacitajVFP"
        Me.btnNacitajVFP.PaintDisabledAsEnabled = False
        Me.btnNacitajVFP.StyleController = Me.BLayoutControl1
        '
        'btnPripravRok
        '
        Me.btnPripravRok.EnterIndex = 0
        Me.btnPripravRok.EnterMoveNextControl = False
        Me.btnPripravRok.EnterStop = False
        resources.ApplyResources(Me.btnPripravRok, "btnPripravRok")
        Me.btnPripravRok.Name = "btnPripravRok"
        Me.btnPripravRok.PaintDisabledAsEnabled = False
        Me.btnPripravRok.StyleController = Me.BLayoutControl1
        '
        'BTextEdit2
        '
        Me.BTextEdit2.EnterIndex = 0
        Me.BTextEdit2.EnterStop = False
        Me.BTextEdit2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit2, "BTextEdit2")
        Me.BTextEdit2.Name = "BTextEdit2"
        Me.BTextEdit2.NoUpAndDown = True
        Me.BTextEdit2.Properties.ReadOnly = True
        Me.BTextEdit2.ReadOnlyKeepNormalColors = True
        Me.BTextEdit2.StyleController = Me.BLayoutControl1
        Me.BTextEdit2.TabStop = False
        '
        'BGridLookUpEditRok
        '
        Me.BGridLookUpEditRok.DajLenPrezeranie = False
        Me.BGridLookUpEditRok.EditValueObject = Nothing
        Me.BGridLookUpEditRok.EnterIndex = 0
        Me.BGridLookUpEditRok.EnterStop = False
        Me.BGridLookUpEditRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditRok, "BGridLookUpEditRok")
        Me.BGridLookUpEditRok.Name = "BGridLookUpEditRok"
        Me.BGridLookUpEditRok.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditRok.NoUpAndDown = True
        Me.BGridLookUpEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditRok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditRok.Properties.EditValueChangedDelay = 500
        Me.BGridLookUpEditRok.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditRok.VypniTriBodkyTlacitka = False
        '
        'BCheckEditAktPolExistDokl
        '
        Me.BCheckEditAktPolExistDokl.EnterIndex = 0
        Me.BCheckEditAktPolExistDokl.EnterStop = False
        Me.BCheckEditAktPolExistDokl.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditAktPolExistDokl, "BCheckEditAktPolExistDokl")
        Me.BCheckEditAktPolExistDokl.Name = "BCheckEditAktPolExistDokl"
        Me.BCheckEditAktPolExistDokl.Properties.Caption = resources.GetString("BCheckEditAktPolExistDokl.Properties.Caption")
        Me.BCheckEditAktPolExistDokl.StyleController = Me.BLayoutControl1
        '
        'BCheckEditLogujLenChyby
        '
        Me.BCheckEditLogujLenChyby.EnterIndex = 0
        Me.BCheckEditLogujLenChyby.EnterStop = False
        Me.BCheckEditLogujLenChyby.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditLogujLenChyby, "BCheckEditLogujLenChyby")
        Me.BCheckEditLogujLenChyby.Name = "BCheckEditLogujLenChyby"
        Me.BCheckEditLogujLenChyby.Properties.Caption = resources.GetString("BCheckEditLogujLenChyby.Properties.Caption")
        Me.BCheckEditLogujLenChyby.StyleController = Me.BLayoutControl1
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
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonKoniec.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonKoniec, "BSimpleButtonKoniec")
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
        '
        'BMemoEditImport
        '
        resources.ApplyResources(Me.BMemoEditImport, "BMemoEditImport")
        Me.BMemoEditImport.Name = "BMemoEditImport"
        Me.BMemoEditImport.NoUpAndDown = False
        Me.BMemoEditImport.Properties.ReadOnly = True
        Me.BMemoEditImport.Properties.WordWrap = False
        Me.BMemoEditImport.StyleController = Me.BLayoutControl1
        '
        'BButtonAdresaWinOasis
        '
        Me.BButtonAdresaWinOasis.EnterIndex = 0
        Me.BButtonAdresaWinOasis.EnterStop = False
        Me.BButtonAdresaWinOasis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonAdresaWinOasis, "BButtonAdresaWinOasis")
        Me.BButtonAdresaWinOasis.Name = "BButtonAdresaWinOasis"
        Me.BButtonAdresaWinOasis.NoUpAndDown = True
        Me.BButtonAdresaWinOasis.Properties.ReadOnly = True
        Me.BButtonAdresaWinOasis.StyleController = Me.BLayoutControl1
        Me.BButtonAdresaWinOasis.UseWaitCursor = True
        '
        'BSimpleButtonLogSubor
        '
        Me.BSimpleButtonLogSubor.EnterIndex = 0
        Me.BSimpleButtonLogSubor.EnterMoveNextControl = False
        Me.BSimpleButtonLogSubor.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonLogSubor, "BSimpleButtonLogSubor")
        Me.BSimpleButtonLogSubor.Name = "BSimpleButtonLogSubor"
        Me.BSimpleButtonLogSubor.PaintDisabledAsEnabled = False
        Me.BSimpleButtonLogSubor.StyleController = Me.BLayoutControl1
        '
        'btnDennik
        '
        resources.ApplyResources(Me.btnDennik, "btnDennik")
        Me.btnDennik.Name = "btnDennik"
        Me.btnDennik.PopupMenu = Nothing
        Me.btnDennik.StyleController = Me.BLayoutControl1
        '
        'btnCiselnikyEM
        '
        resources.ApplyResources(Me.btnCiselnikyEM, "btnCiselnikyEM")
        Me.btnCiselnikyEM.Name = "btnCiselnikyEM"
        Me.btnCiselnikyEM.PopupMenu = Nothing
        Me.btnCiselnikyEM.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloFaPreImport
        '
        Me.BTextEditCisloFaPreImport.EnterIndex = 0
        Me.BTextEditCisloFaPreImport.EnterStop = False
        Me.BTextEditCisloFaPreImport.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloFaPreImport, "BTextEditCisloFaPreImport")
        Me.BTextEditCisloFaPreImport.Name = "BTextEditCisloFaPreImport"
        Me.BTextEditCisloFaPreImport.NoUpAndDown = True
        Me.BTextEditCisloFaPreImport.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloFaPreImport.StyleController = Me.BLayoutControl1
        '
        'btnJU_agendy
        '
        resources.ApplyResources(Me.btnJU_agendy, "btnJU_agendy")
        Me.btnJU_agendy.Name = "btnJU_agendy"
        Me.btnJU_agendy.PopupMenu = Nothing
        Me.btnJU_agendy.StyleController = Me.BLayoutControl1
        '
        'btnSocialnyFond
        '
        resources.ApplyResources(Me.btnSocialnyFond, "btnSocialnyFond")
        Me.btnSocialnyFond.Name = "btnSocialnyFond"
        Me.btnSocialnyFond.PopupMenu = Nothing
        Me.btnSocialnyFond.StyleController = Me.BLayoutControl1
        '
        'btnInePohladavkyZavazky
        '
        resources.ApplyResources(Me.btnInePohladavkyZavazky, "btnInePohladavkyZavazky")
        Me.btnInePohladavkyZavazky.Name = "btnInePohladavkyZavazky"
        Me.btnInePohladavkyZavazky.PopupMenu = Nothing
        Me.btnInePohladavkyZavazky.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEdit1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(307, 26)
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(129, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.btnDennikPS
        Me.LayoutControlItem16.Location = New System.Drawing.Point(160, 297)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(149, 26)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BSimpleButtonDennik09
        Me.LayoutControlItem17.Location = New System.Drawing.Point(160, 297)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(289, 26)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        Me.LayoutControlItem17.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.TabbedControlGroup1, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(722, 506)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 460)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(559, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupImport
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(702, 460)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupImport, Me.LayoutControlGroupPriebeh, Me.LayoutControlGroupParametre, Me.LayoutControlGroup7})
        '
        'LayoutControlGroupImport
        '
        resources.ApplyResources(Me.LayoutControlGroupImport, "LayoutControlGroupImport")
        Me.LayoutControlGroupImport.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem5, Me.LayoutControlItem34, Me.LayoutControlItem2, Me.SimpleLabelItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem6, Me.LayoutControlItem36, Me.EmptySpaceItem9, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.LayoutControlItem11, Me.EmptySpaceItem1, Me.LayoutControlItem9, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.LayoutControlItem14, Me.LayoutControlItem33, Me.LayoutControlItem32, Me.EmptySpaceItem10, Me.EmptySpaceItem16, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.SimpleLabelItem2, Me.LayoutControlItem12, Me.EmptySpaceItem20, Me.BLayoutControlItem16, Me.BLayoutControlItem17, Me.EmptySpaceItem22, Me.LayoutControlItemJuAgendy, Me.BEmptySpaceItem1, Me.EmptySpaceItem15, Me.LayoutControlItemSocialnyFond, Me.LayoutControlItemInePohladavkyZavazky, Me.EmptySpaceItem13, Me.BLayoutControlItem28, Me.EmptySpaceItem14})
        Me.LayoutControlGroupImport.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupImport.Name = "LayoutControlGroup2"
        Me.LayoutControlGroupImport.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupImport.Size = New System.Drawing.Size(678, 413)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 332)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(678, 81)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BTextEdit2
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 43)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(261, 24)
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextToControlDistance = 0
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BButtonAdresaWinOasis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(261, 26)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(678, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(111, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(261, 43)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(417, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(372, 17)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(306, 26)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.btnNacitajVFP
        Me.LayoutControlItem36.Location = New System.Drawing.Point(261, 17)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(111, 26)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(606, 130)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(72, 78)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(606, 94)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(72, 26)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(309, 130)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(297, 26)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btnDennik
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 270)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(160, 26)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 234)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(678, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnParDen
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 244)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(160, 26)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.btnDruhyDok
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(309, 156)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(154, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.btnVlastnaFirma
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 130)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(160, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.btnUzivatelia
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(160, 130)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(149, 26)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.btnHS
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 156)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(160, 26)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.btnPohyby
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(160, 156)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(149, 26)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.btnZakazky
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 182)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(160, 26)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.btnOrgJed
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(160, 182)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(149, 26)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.btnSkupPartnerov
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(309, 182)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(154, 26)
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.btnDodod
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(463, 182)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(143, 26)
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btnDph
        Me.LayoutControlItem14.Location = New System.Drawing.Point(160, 270)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(149, 26)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BGridLookUpEditRok
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 94)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(62, 26)
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btnPripravRok
        Me.LayoutControlItem32.Location = New System.Drawing.Point(62, 94)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(98, 26)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(678, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 67)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(678, 10)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.btnImportAll
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(160, 94)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(231, 26)
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.btnImportRest
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(391, 94)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(215, 26)
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem12.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 77)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(678, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btnCiselnikyEM
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 208)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(160, 26)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(463, 208)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(215, 26)
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.btnOdpisovanyEM
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(160, 208)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(149, 26)
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem16.TextVisible = False
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.btOstatnyEM
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(309, 208)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(154, 26)
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem17.TextVisible = False
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.AllowHotTrack = False
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(463, 156)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(143, 26)
        Me.EmptySpaceItem22.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemJuAgendy
        '
        Me.LayoutControlItemJuAgendy.Control = Me.btnJU_agendy
        resources.ApplyResources(Me.LayoutControlItemJuAgendy, "LayoutControlItemJuAgendy")
        Me.LayoutControlItemJuAgendy.Location = New System.Drawing.Point(160, 244)
        Me.LayoutControlItemJuAgendy.Name = "LayoutControlItemJuAgendy"
        Me.LayoutControlItemJuAgendy.Size = New System.Drawing.Size(149, 26)
        Me.LayoutControlItemJuAgendy.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemJuAgendy.TextVisible = False
        '
        'LayoutControlItemSocialnyFond
        '
        Me.LayoutControlItemSocialnyFond.Control = Me.btnSocialnyFond
        resources.ApplyResources(Me.LayoutControlItemSocialnyFond, "LayoutControlItemSocialnyFond")
        Me.LayoutControlItemSocialnyFond.Location = New System.Drawing.Point(309, 270)
        Me.LayoutControlItemSocialnyFond.Name = "LayoutControlItemSocialnyFond"
        Me.LayoutControlItemSocialnyFond.Size = New System.Drawing.Size(154, 26)
        Me.LayoutControlItemSocialnyFond.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemSocialnyFond.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(608, 270)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(70, 26)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemInePohladavkyZavazky
        '
        Me.LayoutControlItemInePohladavkyZavazky.Control = Me.btnInePohladavkyZavazky
        resources.ApplyResources(Me.LayoutControlItemInePohladavkyZavazky, "LayoutControlItemInePohladavkyZavazky")
        Me.LayoutControlItemInePohladavkyZavazky.Location = New System.Drawing.Point(463, 270)
        Me.LayoutControlItemInePohladavkyZavazky.Name = "LayoutControlItemInePohladavkyZavazky"
        Me.LayoutControlItemInePohladavkyZavazky.Size = New System.Drawing.Size(145, 26)
        Me.LayoutControlItemInePohladavkyZavazky.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemInePohladavkyZavazky.TextVisible = False
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(309, 244)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(369, 26)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroupPriebeh
        '
        Me.LayoutControlGroupPriebeh.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem13})
        Me.LayoutControlGroupPriebeh.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPriebeh.Name = "item1"
        Me.LayoutControlGroupPriebeh.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPriebeh.Size = New System.Drawing.Size(678, 413)
        resources.ApplyResources(Me.LayoutControlGroupPriebeh, "LayoutControlGroupPriebeh")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BMemoEditImport
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(678, 387)
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BSimpleButtonLogSubor
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 387)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(678, 26)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlGroupParametre
        '
        resources.ApplyResources(Me.LayoutControlGroupParametre, "LayoutControlGroupParametre")
        Me.LayoutControlGroupParametre.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.LayoutControlItem18, Me.LayoutControlItem7, Me.LayoutControlItem30, Me.EmptySpaceItem17, Me.EmptySpaceItem18, Me.BLayoutControlItem13, Me.EmptySpaceItem8, Me.EmptySpaceItem19, Me.SimpleLabelItem3, Me.BLayoutControlItem14, Me.BLayoutControlItem15, Me.BLayoutControlItem18, Me.EmptySpaceItem21, Me.BLayoutControlItem6})
        Me.LayoutControlGroupParametre.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupParametre.Name = "LayoutControlGroupParametre"
        Me.LayoutControlGroupParametre.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupParametre.Size = New System.Drawing.Size(678, 413)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 108)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(678, 279)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCheckEditLogujLenChyby
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(339, 24)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButton1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(229, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BCheckEditAktPolExistDokl
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(678, 24)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(229, 82)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(449, 26)
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem18.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(678, 10)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BSimpleButtonVycistiPU
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 387)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(359, 26)
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem13.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(599, 387)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(79, 26)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(359, 387)
        Me.EmptySpaceItem19.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem19.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(369, 387)
        Me.SimpleLabelItem3.MinSize = New System.Drawing.Size(50, 17)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(62, 26)
        Me.SimpleLabelItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(111, 13)
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BCheckEditZachovatNastavenia
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(431, 387)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(89, 26)
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem14.TextVisible = False
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BCheckEditZachovatCiselniky
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(520, 387)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(79, 26)
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem15.TextVisible = False
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.BTextEditCisloFaPreImport
        resources.ApplyResources(Me.BLayoutControlItem18, "BLayoutControlItem18")
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(223, 24)
        Me.BLayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(136, 13)
        Me.BLayoutControlItem18.TextToControlDistance = 5
        '
        'EmptySpaceItem21
        '
        Me.EmptySpaceItem21.AllowHotTrack = False
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(223, 48)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(455, 24)
        Me.EmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditPokracovatNapriekChybe
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(339, 0)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(339, 24)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem7, Me.LayoutControlItem42, Me.LayoutControlItem43})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(678, 413)
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 26)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(678, 387)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.BSimpleButton25
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(339, 26)
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextVisible = False
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.BSimpleButton26
        Me.LayoutControlItem43.Location = New System.Drawing.Point(339, 0)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(339, 26)
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButtonKoniec
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(559, 460)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(143, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 296)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(678, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'btnPrepocty
        '
        resources.ApplyResources(Me.btnPrepocty, "btnPrepocty")
        Me.btnPrepocty.Name = "btnPrepocty"
        Me.btnPrepocty.PopupMenu = Nothing
        Me.btnPrepocty.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem28
        '
        Me.BLayoutControlItem28.Control = Me.btnPrepocty
        resources.ApplyResources(Me.BLayoutControlItem28, "BLayoutControlItem28")
        Me.BLayoutControlItem28.Location = New System.Drawing.Point(0, 306)
        Me.BLayoutControlItem28.Name = "BLayoutControlItem28"
        Me.BLayoutControlItem28.Size = New System.Drawing.Size(160, 26)
        Me.BLayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem28.TextVisible = False
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(160, 306)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(518, 26)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'ImportWinJU
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.LayNewPouzit = False
        Me.Name = "ImportWinJU"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPokracovatNapriekChybe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZachovatCiselniky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZachovatNastavenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAktPolExistDokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditLogujLenChyby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonAdresaWinOasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloFaPreImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemJuAgendy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSocialnyFond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemInePohladavkyZavazky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPriebeh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupParametre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
