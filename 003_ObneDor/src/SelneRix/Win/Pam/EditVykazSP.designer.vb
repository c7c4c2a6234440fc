Namespace EcoSun.Win.Pam
Partial Class EditVykazSP
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVykazSP))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPocetHodin = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpEditXnoPracPomer = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditPoistneZtelPFP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoistneZnecOSP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVZ_ZtelPFP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVZ_ZnecOSP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditNeplatneSkonceny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPoSkonceni = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditRok = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMesiac = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditTrva = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditVylucDobaDO = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditVylucDobaOD = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditVZ_ZnecPvN = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVZ_ZnecIP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVZ_ZnecSP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVZ_ZnecNP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVZ_ZtelUP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVZ_ZtelPvN = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVZ_ZtelGP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVZ_ZtelRFS = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVZ_ZtelIP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVZ_ZtelSP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVZ_ZtelNP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypZamestnanca = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPocDniPargraf26 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPocDniStrajk = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPocKalDni = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRodneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoistneZtelNP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoistneZtelSP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoistneZtelIP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoistneZtelRFS = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoistneZtelGP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoistneZtelPvN = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoistneZtelUP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoistneZnecNP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoistneZnecSP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoistneZnecIP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoistneZnecPvN = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLCRodneCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCPocKalDni = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCPocDniStrajk = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.PocDniPar26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCTypZamestnanca = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCVZztel_NP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLCVZztel_SP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCVZztel_IP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCVZztel_RFS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCVZztel_GP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCVZztel_PvN = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCVZztel_UP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLCVZznec_NP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCVZznec_SP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCVZznec_IP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCVZznec_PvN = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCPoistneZtel_NP = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLCPoistneZtel_SP = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLCPoistneZtel_IP = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLCPoistneZtel_RFS = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLCPoistneZtel_GP = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLCPoistneZtel_PvN = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLCPoistneZtel_UP = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLCPoistneZnec_NP = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLCPoistneZnec_SP = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLCPoistneZnec_IP = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLCPoistneZnec_PvN = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLCVylucenDobaOD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCVylucDobaDO = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCTrva = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLCMesiac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCRok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLCVZznec_OSP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCPoSkonceni = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCNeplatneSkonceny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditRozsahPoistenia = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPocetHodin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoPracPomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoistneZtelPFP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoistneZnecOSP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVZ_ZtelPFP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVZ_ZnecOSP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeplatneSkonceny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPoSkonceni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTrva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVylucDobaDO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVylucDobaDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVylucDobaOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVylucDobaOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVZ_ZnecPvN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVZ_ZnecIP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVZ_ZnecSP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVZ_ZnecNP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVZ_ZtelUP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVZ_ZtelPvN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVZ_ZtelGP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVZ_ZtelRFS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVZ_ZtelIP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVZ_ZtelSP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVZ_ZtelNP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypZamestnanca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPocDniPargraf26.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPocDniStrajk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPocKalDni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRodneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoistneZtelNP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoistneZtelSP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoistneZtelIP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoistneZtelRFS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoistneZtelGP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoistneZtelPvN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoistneZtelUP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoistneZnecNP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoistneZnecSP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoistneZnecIP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoistneZnecPvN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCRodneCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCPocKalDni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCPocDniStrajk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PocDniPar26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCTypZamestnanca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCVZztel_NP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCVZztel_SP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCVZztel_IP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCVZztel_RFS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCVZztel_GP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCVZztel_PvN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCVZztel_UP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCVZznec_NP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCVZznec_SP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCVZznec_IP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCVZznec_PvN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCPoistneZtel_NP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCPoistneZtel_SP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCPoistneZtel_IP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCPoistneZtel_RFS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCPoistneZtel_GP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCPoistneZtel_PvN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCPoistneZtel_UP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCPoistneZnec_NP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCPoistneZnec_SP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCPoistneZnec_IP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCPoistneZnec_PvN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCVylucenDobaOD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCVylucDobaDO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCTrva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCMesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCVZznec_OSP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCPoSkonceni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCNeplatneSkonceny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRozsahPoistenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 411)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.UcStyriEditTlacitka1.MaximumSize = New System.Drawing.Size(0, 64)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(740, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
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
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRozsahPoistenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPocetHodin)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoPracPomer)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoistneZtelPFP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoistneZnecOSP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVZ_ZtelPFP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVZ_ZnecOSP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeplatneSkonceny)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPoSkonceni)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMesiac)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTrva)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditVylucDobaDO)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditVylucDobaOD)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVZ_ZnecPvN)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVZ_ZnecIP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVZ_ZnecSP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVZ_ZnecNP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVZ_ZtelUP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVZ_ZtelPvN)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVZ_ZtelGP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVZ_ZtelRFS)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVZ_ZtelIP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVZ_ZtelSP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVZ_ZtelNP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypZamestnanca)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPocDniPargraf26)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPocDniStrajk)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPocKalDni)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRodneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoistneZtelNP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoistneZtelSP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoistneZtelIP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoistneZtelRFS)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoistneZtelGP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoistneZtelPvN)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoistneZtelUP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoistneZnecNP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoistneZnecSP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoistneZnecIP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoistneZnecPvN)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1240, 89, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(740, 387)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditPocetHodin
        '
        Me.BTextEditPocetHodin.EnterIndex = 0
        Me.BTextEditPocetHodin.EnterStop = False
        Me.BTextEditPocetHodin.HodnotaAutomatickyPamatat = False
        Me.BTextEditPocetHodin.Location = New System.Drawing.Point(102, 340)
        Me.BTextEditPocetHodin.MenuManager = Me.BarManagerEdit
        Me.BTextEditPocetHodin.Name = "BTextEditPocetHodin"
        Me.BTextEditPocetHodin.NoUpAndDown = True
        Me.BTextEditPocetHodin.ReadOnlyKeepNormalColors = True
        Me.BTextEditPocetHodin.Size = New System.Drawing.Size(123, 20)
        Me.BTextEditPocetHodin.StyleController = Me.BLayoutControl1
        Me.BTextEditPocetHodin.TabIndex = 33
        '
        'BSearchLookUpEditXnoPracPomer
        '
        Me.BSearchLookUpEditXnoPracPomer.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoPracPomer.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoPracPomer.DetailMember = Nothing
        Me.BSearchLookUpEditXnoPracPomer.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoPracPomer.EnterIndex = 0
        Me.BSearchLookUpEditXnoPracPomer.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoPracPomer.EnterStop = False
        Me.BSearchLookUpEditXnoPracPomer.Funkcie = Nothing
        Me.BSearchLookUpEditXnoPracPomer.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoPracPomer.Location = New System.Drawing.Point(102, 12)
        Me.BSearchLookUpEditXnoPracPomer.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoPracPomer.Name = "BSearchLookUpEditXnoPracPomer"
        Me.BSearchLookUpEditXnoPracPomer.NoUpAndDown = True
        Me.BSearchLookUpEditXnoPracPomer.OknoZVonka = False
        Me.BSearchLookUpEditXnoPracPomer.ParentObject = Nothing
        Me.BSearchLookUpEditXnoPracPomer.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoPracPomer.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoPracPomer.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoPracPomer.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoPracPomer.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoPracPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoPracPomer.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoPracPomer.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoPracPomer.Size = New System.Drawing.Size(626, 20)
        Me.BSearchLookUpEditXnoPracPomer.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoPracPomer.TabIndex = 32
        Me.BSearchLookUpEditXnoPracPomer.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoPracPomer.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoPracPomer.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditPoistneZtelPFP
        '
        Me.BTextEditPoistneZtelPFP.EnterIndex = 0
        Me.BTextEditPoistneZtelPFP.EnterStop = False
        Me.BTextEditPoistneZtelPFP.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoistneZtelPFP.Location = New System.Drawing.Point(627, 292)
        Me.BTextEditPoistneZtelPFP.Margin = New System.Windows.Forms.Padding(2)
        Me.BTextEditPoistneZtelPFP.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoistneZtelPFP.Name = "BTextEditPoistneZtelPFP"
        Me.BTextEditPoistneZtelPFP.NoUpAndDown = True
        Me.BTextEditPoistneZtelPFP.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditPoistneZtelPFP.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPoistneZtelPFP.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditPoistneZtelPFP.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPoistneZtelPFP.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditPoistneZtelPFP.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPoistneZtelPFP.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditPoistneZtelPFP.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPoistneZtelPFP.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoistneZtelPFP.Size = New System.Drawing.Size(101, 20)
        Me.BTextEditPoistneZtelPFP.StyleController = Me.BLayoutControl1
        Me.BTextEditPoistneZtelPFP.TabIndex = 31
        '
        'BTextEditPoistneZnecOSP
        '
        Me.BTextEditPoistneZnecOSP.EnterIndex = 0
        Me.BTextEditPoistneZnecOSP.EnterStop = False
        Me.BTextEditPoistneZnecOSP.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoistneZnecOSP.Location = New System.Drawing.Point(410, 292)
        Me.BTextEditPoistneZnecOSP.Margin = New System.Windows.Forms.Padding(2)
        Me.BTextEditPoistneZnecOSP.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoistneZnecOSP.Name = "BTextEditPoistneZnecOSP"
        Me.BTextEditPoistneZnecOSP.NoUpAndDown = True
        Me.BTextEditPoistneZnecOSP.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditPoistneZnecOSP.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPoistneZnecOSP.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditPoistneZnecOSP.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPoistneZnecOSP.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditPoistneZnecOSP.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPoistneZnecOSP.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditPoistneZnecOSP.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPoistneZnecOSP.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoistneZnecOSP.Size = New System.Drawing.Size(111, 20)
        Me.BTextEditPoistneZnecOSP.StyleController = Me.BLayoutControl1
        Me.BTextEditPoistneZnecOSP.TabIndex = 30
        '
        'BTextEditVZ_ZtelPFP
        '
        Me.BTextEditVZ_ZtelPFP.EnterIndex = 0
        Me.BTextEditVZ_ZtelPFP.EnterStop = False
        Me.BTextEditVZ_ZtelPFP.HodnotaAutomatickyPamatat = False
        Me.BTextEditVZ_ZtelPFP.Location = New System.Drawing.Point(628, 184)
        Me.BTextEditVZ_ZtelPFP.Margin = New System.Windows.Forms.Padding(2)
        Me.BTextEditVZ_ZtelPFP.MenuManager = Me.BarManagerEdit
        Me.BTextEditVZ_ZtelPFP.Name = "BTextEditVZ_ZtelPFP"
        Me.BTextEditVZ_ZtelPFP.NoUpAndDown = True
        Me.BTextEditVZ_ZtelPFP.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVZ_ZtelPFP.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVZ_ZtelPFP.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVZ_ZtelPFP.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVZ_ZtelPFP.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditVZ_ZtelPFP.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVZ_ZtelPFP.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditVZ_ZtelPFP.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVZ_ZtelPFP.ReadOnlyKeepNormalColors = True
        Me.BTextEditVZ_ZtelPFP.Size = New System.Drawing.Size(100, 20)
        Me.BTextEditVZ_ZtelPFP.StyleController = Me.BLayoutControl1
        Me.BTextEditVZ_ZtelPFP.TabIndex = 29
        '
        'BTextEditVZ_ZnecOSP
        '
        Me.BTextEditVZ_ZnecOSP.EnterIndex = 0
        Me.BTextEditVZ_ZnecOSP.EnterStop = False
        Me.BTextEditVZ_ZnecOSP.HodnotaAutomatickyPamatat = False
        Me.BTextEditVZ_ZnecOSP.Location = New System.Drawing.Point(411, 184)
        Me.BTextEditVZ_ZnecOSP.Margin = New System.Windows.Forms.Padding(2)
        Me.BTextEditVZ_ZnecOSP.MenuManager = Me.BarManagerEdit
        Me.BTextEditVZ_ZnecOSP.Name = "BTextEditVZ_ZnecOSP"
        Me.BTextEditVZ_ZnecOSP.NoUpAndDown = True
        Me.BTextEditVZ_ZnecOSP.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVZ_ZnecOSP.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVZ_ZnecOSP.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVZ_ZnecOSP.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVZ_ZnecOSP.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditVZ_ZnecOSP.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVZ_ZnecOSP.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditVZ_ZnecOSP.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVZ_ZnecOSP.ReadOnlyKeepNormalColors = True
        Me.BTextEditVZ_ZnecOSP.Size = New System.Drawing.Size(111, 20)
        Me.BTextEditVZ_ZnecOSP.StyleController = Me.BLayoutControl1
        Me.BTextEditVZ_ZnecOSP.TabIndex = 28
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        Me.BTextEdit1.Location = New System.Drawing.Point(121, 52)
        Me.BTextEdit1.Margin = New System.Windows.Forms.Padding(2)
        Me.BTextEdit1.MenuManager = Me.BarManagerEdit
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.Size = New System.Drawing.Size(165, 20)
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        Me.BTextEdit1.TabIndex = 27
        '
        'BCheckEditNeplatneSkonceny
        '
        Me.BCheckEditNeplatneSkonceny.EnterIndex = 0
        Me.BCheckEditNeplatneSkonceny.EnterStop = False
        Me.BCheckEditNeplatneSkonceny.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNeplatneSkonceny.Location = New System.Drawing.Point(96, 316)
        Me.BCheckEditNeplatneSkonceny.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeplatneSkonceny.Name = "BCheckEditNeplatneSkonceny"
        Me.BCheckEditNeplatneSkonceny.Properties.Caption = "Neplatne skončený PV"
        Me.BCheckEditNeplatneSkonceny.Size = New System.Drawing.Size(129, 20)
        Me.BCheckEditNeplatneSkonceny.StyleController = Me.BLayoutControl1
        Me.BCheckEditNeplatneSkonceny.TabIndex = 26
        '
        'BCheckEditPoSkonceni
        '
        Me.BCheckEditPoSkonceni.EnterIndex = 0
        Me.BCheckEditPoSkonceni.EnterStop = False
        Me.BCheckEditPoSkonceni.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPoSkonceni.Location = New System.Drawing.Point(12, 316)
        Me.BCheckEditPoSkonceni.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPoSkonceni.Name = "BCheckEditPoSkonceni"
        Me.BCheckEditPoSkonceni.Properties.Caption = "Po skončení"
        Me.BCheckEditPoSkonceni.Size = New System.Drawing.Size(80, 20)
        Me.BCheckEditPoSkonceni.StyleController = Me.BLayoutControl1
        Me.BCheckEditPoSkonceni.TabIndex = 25
        '
        'BTextEditRok
        '
        Me.BTextEditRok.EnterIndex = 0
        Me.BTextEditRok.EnterStop = False
        Me.BTextEditRok.HodnotaAutomatickyPamatat = False
        Me.BTextEditRok.Location = New System.Drawing.Point(666, 56)
        Me.BTextEditRok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRok.Name = "BTextEditRok"
        Me.BTextEditRok.NoUpAndDown = True
        Me.BTextEditRok.ReadOnlyKeepNormalColors = True
        Me.BTextEditRok.Size = New System.Drawing.Size(52, 20)
        Me.BTextEditRok.StyleController = Me.BLayoutControl1
        Me.BTextEditRok.TabIndex = 24
        '
        'BTextEditMesiac
        '
        Me.BTextEditMesiac.EnterIndex = 0
        Me.BTextEditMesiac.EnterStop = False
        Me.BTextEditMesiac.HodnotaAutomatickyPamatat = False
        Me.BTextEditMesiac.Location = New System.Drawing.Point(610, 56)
        Me.BTextEditMesiac.MenuManager = Me.BarManagerEdit
        Me.BTextEditMesiac.Name = "BTextEditMesiac"
        Me.BTextEditMesiac.NoUpAndDown = True
        Me.BTextEditMesiac.ReadOnlyKeepNormalColors = True
        Me.BTextEditMesiac.Size = New System.Drawing.Size(52, 20)
        Me.BTextEditMesiac.StyleController = Me.BLayoutControl1
        Me.BTextEditMesiac.TabIndex = 23
        '
        'BCheckEditTrva
        '
        Me.BCheckEditTrva.EnterIndex = 0
        Me.BCheckEditTrva.EnterStop = False
        Me.BCheckEditTrva.HodnotaAutomatickyPamatat = False
        Me.BCheckEditTrva.Location = New System.Drawing.Point(627, 316)
        Me.BCheckEditTrva.MenuManager = Me.BarManagerEdit
        Me.BCheckEditTrva.Name = "BCheckEditTrva"
        Me.BCheckEditTrva.Properties.Caption = "Trvá"
        Me.BCheckEditTrva.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.BCheckEditTrva.Size = New System.Drawing.Size(101, 20)
        Me.BCheckEditTrva.StyleController = Me.BLayoutControl1
        Me.BCheckEditTrva.TabIndex = 22
        '
        'BDateEditVylucDobaDO
        '
        Me.BDateEditVylucDobaDO.EditValue = Nothing
        Me.BDateEditVylucDobaDO.EnterIndex = 0
        Me.BDateEditVylucDobaDO.EnterStop = False
        Me.BDateEditVylucDobaDO.HodnotaAutomatickyPamatat = False
        Me.BDateEditVylucDobaDO.Location = New System.Drawing.Point(525, 339)
        Me.BDateEditVylucDobaDO.MenuManager = Me.BarManagerEdit
        Me.BDateEditVylucDobaDO.Name = "BDateEditVylucDobaDO"
        Me.BDateEditVylucDobaDO.NoUpAndDown = True
        Me.BDateEditVylucDobaDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVylucDobaDO.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVylucDobaDO.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVylucDobaDO.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVylucDobaDO.Size = New System.Drawing.Size(98, 20)
        Me.BDateEditVylucDobaDO.StyleController = Me.BLayoutControl1
        Me.BDateEditVylucDobaDO.TabIndex = 21
        '
        'BDateEditVylucDobaOD
        '
        Me.BDateEditVylucDobaOD.EditValue = Nothing
        Me.BDateEditVylucDobaOD.EnterIndex = 0
        Me.BDateEditVylucDobaOD.EnterStop = False
        Me.BDateEditVylucDobaOD.HodnotaAutomatickyPamatat = False
        Me.BDateEditVylucDobaOD.Location = New System.Drawing.Point(410, 339)
        Me.BDateEditVylucDobaOD.MenuManager = Me.BarManagerEdit
        Me.BDateEditVylucDobaOD.Name = "BDateEditVylucDobaOD"
        Me.BDateEditVylucDobaOD.NoUpAndDown = True
        Me.BDateEditVylucDobaOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVylucDobaOD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVylucDobaOD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVylucDobaOD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVylucDobaOD.Size = New System.Drawing.Size(111, 20)
        Me.BDateEditVylucDobaOD.StyleController = Me.BLayoutControl1
        Me.BDateEditVylucDobaOD.TabIndex = 20
        '
        'BTextEditVZ_ZnecPvN
        '
        Me.BTextEditVZ_ZnecPvN.EnterIndex = 0
        Me.BTextEditVZ_ZnecPvN.EnterStop = False
        Me.BTextEditVZ_ZnecPvN.HodnotaAutomatickyPamatat = False
        Me.BTextEditVZ_ZnecPvN.Location = New System.Drawing.Point(305, 184)
        Me.BTextEditVZ_ZnecPvN.Name = "BTextEditVZ_ZnecPvN"
        Me.BTextEditVZ_ZnecPvN.NoUpAndDown = True
        Me.BTextEditVZ_ZnecPvN.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVZ_ZnecPvN.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVZ_ZnecPvN.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVZ_ZnecPvN.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
End Namespace
