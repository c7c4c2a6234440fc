Namespace EcoSun.Win.Pam
Partial Class TlacakVykazySP
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'Required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakVykazySP))
    Me.BCalcEditMesiac = New ObneDor.Fw.Win.bCalcEdit
    Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit
    Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BSimpleButtonPrilohy = New ObneDor.Fw.Win.bSimpleButton
    Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem
    Me.BEnumGridLookUpEditTriedenie = New ObneDor.Fw.Win.bImageComboBoxEdit
    Me.LayoutControlItemTriedenie = New ObneDor.Fw.Win.bLayoutControlItem
    Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem
    Me.ComboBoxCharakterDavky = New ObneDor.Fw.Win.bImageComboBoxEdit
    Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BSimpleButtonZoznamSP = New ObneDor.Fw.Win.bSimpleButton
    Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BLabel1 = New ObneDor.Fw.Win.bLabel
    Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem
    Me.BLabel2 = New ObneDor.Fw.Win.bLabel
    Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditNPZamestnanec = New ObneDor.Fw.Win.bCalcEdit
    Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditNPZamestnavatel = New ObneDor.Fw.Win.bCalcEdit
    Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditSPZamestnanec = New ObneDor.Fw.Win.bCalcEdit
    Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditIPZamestnanec = New ObneDor.Fw.Win.bCalcEdit
    Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditPvNZamestnanec = New ObneDor.Fw.Win.bCalcEdit
    Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditUPZamestnavatel = New ObneDor.Fw.Win.bCalcEdit
    Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditGPZamestnavatel = New ObneDor.Fw.Win.bCalcEdit
    Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditRFSZamestnavatel = New ObneDor.Fw.Win.bCalcEdit
    Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BLabel3 = New ObneDor.Fw.Win.bLabel
    Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BLabel4 = New ObneDor.Fw.Win.bLabel
    Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BLabel5 = New ObneDor.Fw.Win.bLabel
    Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditSPZamestnavatel = New ObneDor.Fw.Win.bCalcEdit
    Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditIPZamestnavatel = New ObneDor.Fw.Win.bCalcEdit
    Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditPvNZamestnavatel = New ObneDor.Fw.Win.bCalcEdit
    Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditPoistneSpolu = New ObneDor.Fw.Win.bCalcEdit
    Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BRadioGroupIdentifikator = New ObneDor.Fw.Win.bRadioGroup
    Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BLabel6 = New ObneDor.Fw.Win.bLabel
    Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BLabel7 = New ObneDor.Fw.Win.bLabel
    Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BLabel8 = New ObneDor.Fw.Win.bLabel
    Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BLabel9 = New ObneDor.Fw.Win.bLabel
    Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BLabel10 = New ObneDor.Fw.Win.bLabel
    Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.LClGroupPoistne = New ObneDor.Fw.Win.bLayoutControlGroup
    Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BGridLookUpEditXnoSocPoistovna = New ObneDor.Fw.Win.bGridLookUpEditXno
    Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView
    Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton
    Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditOSPZamestnanec = New ObneDor.Fw.Win.bCalcEdit
    Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BLabel11 = New ObneDor.Fw.Win.bLabel
    Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem
    Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem
    Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem
    Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem
    Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BLabel12 = New ObneDor.Fw.Win.bLabel
    Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem
    Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditPFPZamestnavatel = New ObneDor.Fw.Win.bCalcEdit
    Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem
    Me.lciPotrLabel = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BLabel13 = New ObneDor.Fw.Win.bLabel
    Me.lciPotrNP = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditNPZamestnavatelPot = New ObneDor.Fw.Win.bCalcEdit
    Me.lciPotrSP = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditSPZamestnavatelPot = New ObneDor.Fw.Win.bCalcEdit
    Me.lciPotrIP = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditIPZamestnavatelPot = New ObneDor.Fw.Win.bCalcEdit
    Me.lciPotrPvN = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditPvNZamestnavatelPot = New ObneDor.Fw.Win.bCalcEdit
    Me.lciPotrPFP = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditPFPZamestnavatelPot = New ObneDor.Fw.Win.bCalcEdit
    Me.lciPotrOsp = New DevExpress.XtraLayout.EmptySpaceItem
    Me.lciPotrRFS = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditRFSZamestnavatelPot = New ObneDor.Fw.Win.bCalcEdit
    Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem
    Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BLabel14 = New ObneDor.Fw.Win.bLabel
    Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditSpoluZamestnanec = New ObneDor.Fw.Win.bCalcEdit
    Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditSpoluZamtel = New ObneDor.Fw.Win.bCalcEdit
    Me.lciPotrSpolu = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditSpoluZamtelPot = New ObneDor.Fw.Win.bCalcEdit
    Me.lciPotrUP = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditUPZamestnavatelPot = New ObneDor.Fw.Win.bCalcEdit
    Me.lciPotrGP = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditGPZamestnavatelPot = New ObneDor.Fw.Win.bCalcEdit
    Me.BRadioGroupZamnecZamtel = New ObneDor.Fw.Win.bRadioGroup
    Me.LCItemZoznamPoistne = New ObneDor.Fw.Win.bLayoutControlItem
    Me.LCGroupCharakter = New ObneDor.Fw.Win.bLayoutControlGroup
    Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem
    Me.BGridLookUpEditXnoSPSK = New ObneDor.Fw.Win.bGridLookUpEditXno
    Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
    Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem
    Me.lciZoznam = New DevExpress.XtraLayout.EmptySpaceItem
    Me.BSearchLookUpEditXnoPracPomer = New ObneDor.Fw.Win.bSearchLookUpEditXno
    Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView
    Me.lciPracovnyPomer = New ObneDor.Fw.Win.bLayoutControlItem
    Me.lcgZiadostVratitBPD = New ObneDor.Fw.Win.bLayoutControlGroup
    Me.BTextEditDovod = New ObneDor.Fw.Win.bTextEdit
    Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BTextEditObdobie = New ObneDor.Fw.Win.bTextEdit
    Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BCalcEditSuma = New ObneDor.Fw.Win.bCalcEdit
    Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BEnumGridLookUpEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItemTriedenie, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ComboBoxCharakterDavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditNPZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditNPZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditSPZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditIPZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditPvNZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditUPZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditGPZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditRFSZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditSPZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditIPZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditPvNZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditPoistneSpolu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BRadioGroupIdentifikator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LClGroupPoistne, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BGridLookUpEditXnoSocPoistovna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditOSPZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditPFPZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciPotrLabel, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciPotrNP, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditNPZamestnavatelPot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciPotrSP, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditSPZamestnavatelPot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciPotrIP, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditIPZamestnavatelPot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciPotrPvN, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditPvNZamestnavatelPot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciPotrPFP, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditPFPZamestnavatelPot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciPotrOsp, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciPotrRFS, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditRFSZamestnavatelPot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditSpoluZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditSpoluZamtel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciPotrSpolu, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditSpoluZamtelPot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciPotrUP, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditUPZamestnavatelPot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciPotrGP, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditGPZamestnavatelPot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BRadioGroupZamnecZamtel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LCItemZoznamPoistne, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LCGroupCharakter, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BGridLookUpEditXnoSPSK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciZoznam, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BSearchLookUpEditXnoPracPomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciPracovnyPomer, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lcgZiadostVratitBPD, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BTextEditDovod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BTextEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditSuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditSuma)
    Me.BLayoutControl1.Controls.Add(Me.BTextEditObdobie)
    Me.BLayoutControl1.Controls.Add(Me.BTextEditDovod)
    Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoPracPomer)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditGPZamestnavatelPot)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditUPZamestnavatelPot)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditSpoluZamtelPot)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditSpoluZamtel)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditSpoluZamestnanec)
    Me.BLayoutControl1.Controls.Add(Me.BLabel14)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditRFSZamestnavatelPot)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditPFPZamestnavatelPot)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditPvNZamestnavatelPot)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditIPZamestnavatelPot)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditSPZamestnavatelPot)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditNPZamestnavatelPot)
    Me.BLayoutControl1.Controls.Add(Me.BLabel13)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditPFPZamestnavatel)
    Me.BLayoutControl1.Controls.Add(Me.BLabel12)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditOSPZamestnanec)
    Me.BLayoutControl1.Controls.Add(Me.BLabel11)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
    Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoSPSK)
    Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoSocPoistovna)
    Me.BLayoutControl1.Controls.Add(Me.BRadioGroupZamnecZamtel)
    Me.BLayoutControl1.Controls.Add(Me.BLabel10)
    Me.BLayoutControl1.Controls.Add(Me.BLabel9)
    Me.BLayoutControl1.Controls.Add(Me.BLabel8)
    Me.BLayoutControl1.Controls.Add(Me.BLabel7)
    Me.BLayoutControl1.Controls.Add(Me.BLabel6)
    Me.BLayoutControl1.Controls.Add(Me.BRadioGroupIdentifikator)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoistneSpolu)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditPvNZamestnavatel)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditIPZamestnavatel)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditSPZamestnavatel)
    Me.BLayoutControl1.Controls.Add(Me.BLabel5)
    Me.BLayoutControl1.Controls.Add(Me.BLabel4)
    Me.BLayoutControl1.Controls.Add(Me.BLabel3)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditRFSZamestnavatel)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditGPZamestnavatel)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditUPZamestnavatel)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditPvNZamestnanec)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditIPZamestnanec)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditSPZamestnanec)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditNPZamestnavatel)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditNPZamestnanec)
    Me.BLayoutControl1.Controls.Add(Me.BLabel2)
    Me.BLayoutControl1.Controls.Add(Me.BLabel1)
    Me.BLayoutControl1.Controls.Add(Me.ComboBoxCharakterDavky)
    Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTriedenie)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrilohy)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditMesiac)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZoznamSP)
    Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem25, Me.LayoutControlItem5})
    Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1121, 189, 250, 350)
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
    Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
    '
    'LayoutControlGroup1
    '
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LClGroupPoistne, Me.LayoutControlItemTriedenie, Me.LCGroupCharakter, Me.LCItemZoznamPoistne, Me.BLayoutControlItem1, Me.lciZoznam, Me.lcgZiadostVratitBPD})
    Me.LayoutControlGroup1.Name = "Root"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(730, 645)
    '
    'BCalcEditMesiac
    '
    Me.BCalcEditMesiac.EnterIndex = 0
    Me.BCalcEditMesiac.EnterMoveNextControl = True
    Me.BCalcEditMesiac.EnterStop = False
    Me.BCalcEditMesiac.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditMesiac, "BCalcEditMesiac")
    Me.BCalcEditMesiac.Name = "BCalcEditMesiac"
    Me.BCalcEditMesiac.NemenitDisabledColor = False
    Me.BCalcEditMesiac.NezobrazovatKalkulacku = True
    Me.BCalcEditMesiac.NezobrazovatNulu = False
    Me.BCalcEditMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMesiac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditMesiac.Properties.DisplayFormat.FormatString = "###,###,###.##"
    Me.BCalcEditMesiac.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditMesiac.Properties.EditFormat.FormatString = "###,###,###.##"
    Me.BCalcEditMesiac.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditMesiac.Properties.Mask.EditMask = resources.GetString("BCalcEditMesiac.Properties.Mask.EditMask")
    Me.BCalcEditMesiac.Properties.Precision = 2
    Me.BCalcEditMesiac.StyleController = Me.BLayoutControl1
    Me.BCalcEditMesiac.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlItem7
    '
    Me.LayoutControlItem7.Control = Me.BCalcEditMesiac
    resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
    Me.LayoutControlItem7.Location = New System.Drawing.Point(240, 0)
    Me.LayoutControlItem7.Name = "LayoutControlItem7"
    Me.LayoutControlItem7.Size = New System.Drawing.Size(240, 30)
    Me.LayoutControlItem7.TextSize = New System.Drawing.Size(73, 13)
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.BCalcEditMesiac
    resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(112, 30)
    Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(32, 13)
    Me.LayoutControlItem1.TextToControlDistance = 5
    '
    'BCalcEditRok
    '
    Me.BCalcEditRok.EnterIndex = 0
    Me.BCalcEditRok.EnterMoveNextControl = True
    Me.BCalcEditRok.EnterStop = False
    Me.BCalcEditRok.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditRok, "BCalcEditRok")
    Me.BCalcEditRok.Name = "BCalcEditRok"
    Me.BCalcEditRok.NemenitDisabledColor = False
    Me.BCalcEditRok.NezobrazovatKalkulacku = True
    Me.BCalcEditRok.NezobrazovatNulu = False
    Me.BCalcEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditRok.Properties.DisplayFormat.FormatString = "###,###,###.##"
    Me.BCalcEditRok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditRok.Properties.EditFormat.FormatString = "###,###,###.##"
    Me.BCalcEditRok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditRok.Properties.Mask.EditMask = resources.GetString("BCalcEditRok.Properties.Mask.EditMask")
    Me.BCalcEditRok.Properties.Precision = 2
    Me.BCalcEditRok.StyleController = Me.BLayoutControl1
    Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.BCalcEditRok
    resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
    Me.LayoutControlItem2.Location = New System.Drawing.Point(240, 0)
    Me.LayoutControlItem2.Name = "LayoutControlItem7"
    Me.LayoutControlItem2.Size = New System.Drawing.Size(240, 30)
    Me.LayoutControlItem2.TextSize = New System.Drawing.Size(73, 13)
    '
    'LayoutControlItem3
    '
    Me.LayoutControlItem3.Control = Me.BCalcEditRok
    resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
    Me.LayoutControlItem3.Location = New System.Drawing.Point(112, 0)
    Me.LayoutControlItem3.Name = "LayoutControlItem3"
    Me.LayoutControlItem3.Size = New System.Drawing.Size(98, 30)
    Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem3.TextSize = New System.Drawing.Size(18, 13)
    Me.LayoutControlItem3.TextToControlDistance = 5
    '
    'BSimpleButtonPrilohy
    '
    Me.BSimpleButtonPrilohy.EnterIndex = 0
    Me.BSimpleButtonPrilohy.EnterMoveNextControl = False
    Me.BSimpleButtonPrilohy.EnterStop = False
    Me.BSimpleButtonPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
    Me.BSimpleButtonPrilohy.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
    resources.ApplyResources(Me.BSimpleButtonPrilohy, "BSimpleButtonPrilohy")
    Me.BSimpleButtonPrilohy.Name = "BSimpleButtonPrilohy"
    Me.BSimpleButtonPrilohy.PaintDisabledAsEnabled = False
    Me.BSimpleButtonPrilohy.StyleController = Me.BLayoutControl1
    '
    'LayoutControlItem5
    '
    Me.LayoutControlItem5.Control = Me.BSimpleButtonPrilohy
    resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
    Me.LayoutControlItem5.Location = New System.Drawing.Point(262, 0)
    Me.LayoutControlItem5.Name = "LayoutControlItem5"
    Me.LayoutControlItem5.Size = New System.Drawing.Size(190, 32)
    Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem5.TextVisible = False
    Me.LayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 635)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(730, 10)
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'BEnumGridLookUpEditTriedenie
    '
    resources.ApplyResources(Me.BEnumGridLookUpEditTriedenie, "BEnumGridLookUpEditTriedenie")
    Me.BEnumGridLookUpEditTriedenie.EnterIndex = 0
    Me.BEnumGridLookUpEditTriedenie.EnterMoveNextControl = True
    Me.BEnumGridLookUpEditTriedenie.EnterStop = False
    Me.BEnumGridLookUpEditTriedenie.HodnotaAutomatickyPamatat = False
    Me.BEnumGridLookUpEditTriedenie.Name = "BEnumGridLookUpEditTriedenie"
    Me.BEnumGridLookUpEditTriedenie.NoUpAndDown = True
    Me.BEnumGridLookUpEditTriedenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditTriedenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BEnumGridLookUpEditTriedenie.Properties.NullText = resources.GetString("BEnumGridLookUpEditTriedenie.Properties.NullText")
    Me.BEnumGridLookUpEditTriedenie.StyleController = Me.BLayoutControl1
    '
    'LayoutControlItemTriedenie
    '
    Me.LayoutControlItemTriedenie.Control = Me.BEnumGridLookUpEditTriedenie
    resources.ApplyResources(Me.LayoutControlItemTriedenie, "LayoutControlItemTriedenie")
    Me.LayoutControlItemTriedenie.Location = New System.Drawing.Point(0, 186)
    Me.LayoutControlItemTriedenie.Name = "LayoutControlItemTriedenie"
    Me.LayoutControlItemTriedenie.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 5, 2, 2)
    Me.LayoutControlItemTriedenie.Size = New System.Drawing.Size(730, 24)
    Me.LayoutControlItemTriedenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItemTriedenie.TextSize = New System.Drawing.Size(90, 13)
    Me.LayoutControlItemTriedenie.TextToControlDistance = 5
    '
    'EmptySpaceItem3
    '
    Me.EmptySpaceItem3.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(278, 0)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(87, 21)
    Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
    '
    'ComboBoxCharakterDavky
    '
    Me.ComboBoxCharakterDavky.EnterIndex = 0
    Me.ComboBoxCharakterDavky.EnterMoveNextControl = True
    Me.ComboBoxCharakterDavky.EnterStop = False
    Me.ComboBoxCharakterDavky.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.ComboBoxCharakterDavky, "ComboBoxCharakterDavky")
    Me.ComboBoxCharakterDavky.Name = "ComboBoxCharakterDavky"
    Me.ComboBoxCharakterDavky.NoUpAndDown = True
    Me.ComboBoxCharakterDavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxCharakterDavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.ComboBoxCharakterDavky.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.ComboBoxCharakterDavky.Properties.NullText = resources.GetString("ComboBoxCharakterDavky.Properties.NullText")
    Me.ComboBoxCharakterDavky.StyleController = Me.BLayoutControl1
    '
    'LayoutControlItem4
    '
    Me.LayoutControlItem4.Control = Me.ComboBoxCharakterDavky
    resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
    Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 68)
    Me.LayoutControlItem4.MinSize = New System.Drawing.Size(1, 21)
    Me.LayoutControlItem4.Name = "LayoutControlItem4"
    Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.LayoutControlItem4.Size = New System.Drawing.Size(278, 21)
    Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem4.TextSize = New System.Drawing.Size(90, 20)
    Me.LayoutControlItem4.TextToControlDistance = 5
    '
    'BSimpleButtonZoznamSP
    '
    Me.BSimpleButtonZoznamSP.EnterIndex = 0
    Me.BSimpleButtonZoznamSP.EnterMoveNextControl = False
    Me.BSimpleButtonZoznamSP.EnterStop = False
    Me.BSimpleButtonZoznamSP.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
    resources.ApplyResources(Me.BSimpleButtonZoznamSP, "BSimpleButtonZoznamSP")
    Me.BSimpleButtonZoznamSP.Name = "BSimpleButtonZoznamSP"
    Me.BSimpleButtonZoznamSP.PaintDisabledAsEnabled = False
    Me.BSimpleButtonZoznamSP.StyleController = Me.BLayoutControl1
    '
    'LayoutControlItem6
    '
    Me.LayoutControlItem6.Control = Me.BSimpleButtonZoznamSP
    resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
    Me.LayoutControlItem6.Location = New System.Drawing.Point(365, 0)
    Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(789, 177)
    Me.LayoutControlItem6.MinSize = New System.Drawing.Size(1, 21)
    Me.LayoutControlItem6.Name = "LayoutControlItem6"
    Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.LayoutControlItem6.Size = New System.Drawing.Size(341, 21)
    Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem6.TextVisible = False
    '
    'BLabel1
    '
    resources.ApplyResources(Me.BLabel1, "BLabel1")
    Me.BLabel1.Name = "BLabel1"
    '
    'LayoutControlItem10
    '
    Me.LayoutControlItem10.Control = Me.BLabel1
    Me.LayoutControlItem10.Location = New System.Drawing.Point(264, 30)
    Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(150, 46)
    Me.LayoutControlItem10.MinSize = New System.Drawing.Size(150, 46)
    Me.LayoutControlItem10.Name = "LayoutControlItem10"
    Me.LayoutControlItem10.Size = New System.Drawing.Size(150, 46)
    Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem10.TextVisible = False
    '
    'EmptySpaceItem5
    '
    Me.EmptySpaceItem5.AllowHotTrack = False
    Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 30)
    Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(264, 46)
    Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(264, 46)
    Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
    Me.EmptySpaceItem5.Size = New System.Drawing.Size(264, 46)
    Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
    '
    'BLabel2
    '
    resources.ApplyResources(Me.BLabel2, "BLabel2")
    Me.BLabel2.Name = "BLabel2"
    '
    'LayoutControlItem8
    '
    Me.LayoutControlItem8.Control = Me.BLabel2
    Me.LayoutControlItem8.Location = New System.Drawing.Point(414, 30)
    Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(150, 46)
    Me.LayoutControlItem8.MinSize = New System.Drawing.Size(150, 46)
    Me.LayoutControlItem8.Name = "LayoutControlItem8"
    Me.LayoutControlItem8.Size = New System.Drawing.Size(150, 46)
    Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem8.TextVisible = False
    '
    'BCalcEditNPZamestnanec
    '
    resources.ApplyResources(Me.BCalcEditNPZamestnanec, "BCalcEditNPZamestnanec")
    Me.BCalcEditNPZamestnanec.EnterIndex = 0
    Me.BCalcEditNPZamestnanec.EnterStop = False
    Me.BCalcEditNPZamestnanec.HodnotaAutomatickyPamatat = False
    Me.BCalcEditNPZamestnanec.Name = "BCalcEditNPZamestnanec"
    Me.BCalcEditNPZamestnanec.NemenitDisabledColor = False
    Me.BCalcEditNPZamestnanec.NezobrazovatKalkulacku = True
    Me.BCalcEditNPZamestnanec.NezobrazovatNulu = False
    Me.BCalcEditNPZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNPZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditNPZamestnanec.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditNPZamestnanec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditNPZamestnanec.Properties.ReadOnly = True
    Me.BCalcEditNPZamestnanec.StyleController = Me.BLayoutControl1
    Me.BCalcEditNPZamestnanec.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlItem9
    '
    Me.LayoutControlItem9.Control = Me.BCalcEditNPZamestnanec
    Me.LayoutControlItem9.Location = New System.Drawing.Point(264, 76)
    Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem9.MinSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem9.Name = "LayoutControlItem9"
    Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem9.Size = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
    Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem9.TextToControlDistance = 0
    Me.LayoutControlItem9.TextVisible = False
    '
    'BCalcEditNPZamestnavatel
    '
    resources.ApplyResources(Me.BCalcEditNPZamestnavatel, "BCalcEditNPZamestnavatel")
    Me.BCalcEditNPZamestnavatel.EnterIndex = 0
    Me.BCalcEditNPZamestnavatel.EnterStop = False
    Me.BCalcEditNPZamestnavatel.HodnotaAutomatickyPamatat = False
    Me.BCalcEditNPZamestnavatel.Name = "BCalcEditNPZamestnavatel"
    Me.BCalcEditNPZamestnavatel.NemenitDisabledColor = False
    Me.BCalcEditNPZamestnavatel.NezobrazovatKalkulacku = True
    Me.BCalcEditNPZamestnavatel.NezobrazovatNulu = False
    Me.BCalcEditNPZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNPZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditNPZamestnavatel.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditNPZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditNPZamestnavatel.Properties.ReadOnly = True
    Me.BCalcEditNPZamestnavatel.StyleController = Me.BLayoutControl1
    Me.BCalcEditNPZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlItem11
    '
    Me.LayoutControlItem11.Control = Me.BCalcEditNPZamestnavatel
    Me.LayoutControlItem11.Location = New System.Drawing.Point(414, 76)
    Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem11.MinSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem11.Name = "LayoutControlItem11"
    Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem11.Size = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem11.TextToControlDistance = 0
    Me.LayoutControlItem11.TextVisible = False
    '
    'BCalcEditSPZamestnanec
    '
    resources.ApplyResources(Me.BCalcEditSPZamestnanec, "BCalcEditSPZamestnanec")
    Me.BCalcEditSPZamestnanec.EnterIndex = 0
    Me.BCalcEditSPZamestnanec.EnterStop = False
    Me.BCalcEditSPZamestnanec.HodnotaAutomatickyPamatat = False
    Me.BCalcEditSPZamestnanec.Name = "BCalcEditSPZamestnanec"
    Me.BCalcEditSPZamestnanec.NemenitDisabledColor = False
    Me.BCalcEditSPZamestnanec.NezobrazovatKalkulacku = True
    Me.BCalcEditSPZamestnanec.NezobrazovatNulu = False
    Me.BCalcEditSPZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSPZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditSPZamestnanec.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditSPZamestnanec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditSPZamestnanec.Properties.ReadOnly = True
    Me.BCalcEditSPZamestnanec.StyleController = Me.BLayoutControl1
    Me.BCalcEditSPZamestnanec.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlItem12
    '
    Me.LayoutControlItem12.Control = Me.BCalcEditSPZamestnanec
    Me.LayoutControlItem12.Location = New System.Drawing.Point(264, 100)
    Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem12.MinSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem12.Name = "LayoutControlItem12"
    Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem12.Size = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
    Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem12.TextToControlDistance = 0
    Me.LayoutControlItem12.TextVisible = False
    '
    'BCalcEditIPZamestnanec
    '
    resources.ApplyResources(Me.BCalcEditIPZamestnanec, "BCalcEditIPZamestnanec")
    Me.BCalcEditIPZamestnanec.EnterIndex = 0
    Me.BCalcEditIPZamestnanec.EnterStop = False
    Me.BCalcEditIPZamestnanec.HodnotaAutomatickyPamatat = False
    Me.BCalcEditIPZamestnanec.Name = "BCalcEditIPZamestnanec"
    Me.BCalcEditIPZamestnanec.NemenitDisabledColor = False
    Me.BCalcEditIPZamestnanec.NezobrazovatKalkulacku = True
    Me.BCalcEditIPZamestnanec.NezobrazovatNulu = False
    Me.BCalcEditIPZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditIPZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditIPZamestnanec.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditIPZamestnanec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditIPZamestnanec.Properties.ReadOnly = True
    Me.BCalcEditIPZamestnanec.StyleController = Me.BLayoutControl1
    Me.BCalcEditIPZamestnanec.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlItem13
    '
    Me.LayoutControlItem13.Control = Me.BCalcEditIPZamestnanec
    Me.LayoutControlItem13.Location = New System.Drawing.Point(264, 124)
    Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem13.MinSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem13.Name = "LayoutControlItem13"
    Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem13.Size = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
    Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem13.TextToControlDistance = 0
    Me.LayoutControlItem13.TextVisible = False
    '
    'BCalcEditPvNZamestnanec
    '
    resources.ApplyResources(Me.BCalcEditPvNZamestnanec, "BCalcEditPvNZamestnanec")
    Me.BCalcEditPvNZamestnanec.EnterIndex = 0
    Me.BCalcEditPvNZamestnanec.EnterStop = False
    Me.BCalcEditPvNZamestnanec.HodnotaAutomatickyPamatat = False
    Me.BCalcEditPvNZamestnanec.Name = "BCalcEditPvNZamestnanec"
    Me.BCalcEditPvNZamestnanec.NemenitDisabledColor = False
    Me.BCalcEditPvNZamestnanec.NezobrazovatKalkulacku = True
    Me.BCalcEditPvNZamestnanec.NezobrazovatNulu = False
    Me.BCalcEditPvNZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPvNZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPvNZamestnanec.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditPvNZamestnanec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPvNZamestnanec.Properties.ReadOnly = True
    Me.BCalcEditPvNZamestnanec.StyleController = Me.BLayoutControl1
    Me.BCalcEditPvNZamestnanec.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlItem14
    '
    Me.LayoutControlItem14.Control = Me.BCalcEditPvNZamestnanec
    Me.LayoutControlItem14.Location = New System.Drawing.Point(264, 148)
    Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem14.MinSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem14.Name = "LayoutControlItem14"
    Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem14.Size = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
    Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem14.TextToControlDistance = 0
    Me.LayoutControlItem14.TextVisible = False
    '
    'BCalcEditUPZamestnavatel
    '
    resources.ApplyResources(Me.BCalcEditUPZamestnavatel, "BCalcEditUPZamestnavatel")
    Me.BCalcEditUPZamestnavatel.EnterIndex = 0
    Me.BCalcEditUPZamestnavatel.EnterStop = False
    Me.BCalcEditUPZamestnavatel.HodnotaAutomatickyPamatat = False
    Me.BCalcEditUPZamestnavatel.Name = "BCalcEditUPZamestnavatel"
    Me.BCalcEditUPZamestnavatel.NemenitDisabledColor = False
    Me.BCalcEditUPZamestnavatel.NezobrazovatKalkulacku = True
    Me.BCalcEditUPZamestnavatel.NezobrazovatNulu = False
    Me.BCalcEditUPZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditUPZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditUPZamestnavatel.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditUPZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditUPZamestnavatel.Properties.ReadOnly = True
    Me.BCalcEditUPZamestnavatel.StyleController = Me.BLayoutControl1
    Me.BCalcEditUPZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlItem15
    '
    Me.LayoutControlItem15.Control = Me.BCalcEditUPZamestnavatel
    Me.LayoutControlItem15.Location = New System.Drawing.Point(414, 196)
    Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem15.MinSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem15.Name = "LayoutControlItem15"
    Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem15.Size = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem15.TextVisible = False
    '
    'BCalcEditGPZamestnavatel
    '
    resources.ApplyResources(Me.BCalcEditGPZamestnavatel, "BCalcEditGPZamestnavatel")
    Me.BCalcEditGPZamestnavatel.EnterIndex = 0
    Me.BCalcEditGPZamestnavatel.EnterStop = False
    Me.BCalcEditGPZamestnavatel.HodnotaAutomatickyPamatat = False
    Me.BCalcEditGPZamestnavatel.Name = "BCalcEditGPZamestnavatel"
    Me.BCalcEditGPZamestnavatel.NemenitDisabledColor = False
    Me.BCalcEditGPZamestnavatel.NezobrazovatKalkulacku = True
    Me.BCalcEditGPZamestnavatel.NezobrazovatNulu = False
    Me.BCalcEditGPZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditGPZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditGPZamestnavatel.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditGPZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditGPZamestnavatel.Properties.ReadOnly = True
    Me.BCalcEditGPZamestnavatel.StyleController = Me.BLayoutControl1
    Me.BCalcEditGPZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlItem16
    '
    Me.LayoutControlItem16.Control = Me.BCalcEditGPZamestnavatel
    Me.LayoutControlItem16.Location = New System.Drawing.Point(414, 220)
    Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem16.MinSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem16.Name = "LayoutControlItem16"
    Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem16.Size = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem16.TextVisible = False
    '
    'BCalcEditRFSZamestnavatel
    '
    resources.ApplyResources(Me.BCalcEditRFSZamestnavatel, "BCalcEditRFSZamestnavatel")
    Me.BCalcEditRFSZamestnavatel.EnterIndex = 0
    Me.BCalcEditRFSZamestnavatel.EnterStop = False
    Me.BCalcEditRFSZamestnavatel.HodnotaAutomatickyPamatat = False
    Me.BCalcEditRFSZamestnavatel.Name = "BCalcEditRFSZamestnavatel"
    Me.BCalcEditRFSZamestnavatel.NemenitDisabledColor = False
    Me.BCalcEditRFSZamestnavatel.NezobrazovatKalkulacku = True
    Me.BCalcEditRFSZamestnavatel.NezobrazovatNulu = False
    Me.BCalcEditRFSZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRFSZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditRFSZamestnavatel.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditRFSZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditRFSZamestnavatel.Properties.ReadOnly = True
    Me.BCalcEditRFSZamestnavatel.StyleController = Me.BLayoutControl1
    Me.BCalcEditRFSZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlItem17
    '
    Me.LayoutControlItem17.Control = Me.BCalcEditRFSZamestnavatel
    Me.LayoutControlItem17.Location = New System.Drawing.Point(414, 244)
    Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem17.MinSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem17.Name = "LayoutControlItem17"
    Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem17.Size = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem17.TextVisible = False
    '
    'BLabel3
    '
    resources.ApplyResources(Me.BLabel3, "BLabel3")
    Me.BLabel3.Name = "BLabel3"
    '
    'LayoutControlItem18
    '
    Me.LayoutControlItem18.Control = Me.BLabel3
    Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 196)
    Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem18.MinSize = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem18.Name = "LayoutControlItem18"
    Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem18.Size = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem18.TextVisible = False
    '
    'BLabel4
    '
    resources.ApplyResources(Me.BLabel4, "BLabel4")
    Me.BLabel4.Name = "BLabel4"
    '
    'LayoutControlItem19
    '
    Me.LayoutControlItem19.Control = Me.BLabel4
    Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 220)
    Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem19.MinSize = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem19.Name = "LayoutControlItem19"
    Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem19.Size = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem19.TextVisible = False
    '
    'BLabel5
    '
    resources.ApplyResources(Me.BLabel5, "BLabel5")
    Me.BLabel5.Name = "BLabel5"
    '
    'LayoutControlItem20
    '
    Me.LayoutControlItem20.Control = Me.BLabel5
    Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 244)
    Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem20.MinSize = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem20.Name = "LayoutControlItem20"
    Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem20.Size = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem20.TextVisible = False
    '
    'BCalcEditSPZamestnavatel
    '
    resources.ApplyResources(Me.BCalcEditSPZamestnavatel, "BCalcEditSPZamestnavatel")
    Me.BCalcEditSPZamestnavatel.EnterIndex = 0
    Me.BCalcEditSPZamestnavatel.EnterStop = False
    Me.BCalcEditSPZamestnavatel.HodnotaAutomatickyPamatat = False
    Me.BCalcEditSPZamestnavatel.Name = "BCalcEditSPZamestnavatel"
    Me.BCalcEditSPZamestnavatel.NemenitDisabledColor = False
    Me.BCalcEditSPZamestnavatel.NezobrazovatKalkulacku = True
    Me.BCalcEditSPZamestnavatel.NezobrazovatNulu = False
    Me.BCalcEditSPZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSPZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditSPZamestnavatel.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditSPZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditSPZamestnavatel.Properties.ReadOnly = True
    Me.BCalcEditSPZamestnavatel.StyleController = Me.BLayoutControl1
    Me.BCalcEditSPZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlItem21
    '
    Me.LayoutControlItem21.Control = Me.BCalcEditSPZamestnavatel
    Me.LayoutControlItem21.Location = New System.Drawing.Point(414, 100)
    Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem21.MinSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem21.Name = "LayoutControlItem21"
    Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem21.Size = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem21.TextVisible = False
    '
    'BCalcEditIPZamestnavatel
    '
    resources.ApplyResources(Me.BCalcEditIPZamestnavatel, "BCalcEditIPZamestnavatel")
    Me.BCalcEditIPZamestnavatel.EnterIndex = 0
    Me.BCalcEditIPZamestnavatel.EnterStop = False
    Me.BCalcEditIPZamestnavatel.HodnotaAutomatickyPamatat = False
    Me.BCalcEditIPZamestnavatel.Name = "BCalcEditIPZamestnavatel"
    Me.BCalcEditIPZamestnavatel.NemenitDisabledColor = False
    Me.BCalcEditIPZamestnavatel.NezobrazovatKalkulacku = True
    Me.BCalcEditIPZamestnavatel.NezobrazovatNulu = False
    Me.BCalcEditIPZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditIPZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditIPZamestnavatel.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditIPZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditIPZamestnavatel.Properties.ReadOnly = True
    Me.BCalcEditIPZamestnavatel.StyleController = Me.BLayoutControl1
    Me.BCalcEditIPZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlItem22
    '
    Me.LayoutControlItem22.Control = Me.BCalcEditIPZamestnavatel
    Me.LayoutControlItem22.Location = New System.Drawing.Point(414, 124)
    Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem22.MinSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem22.Name = "LayoutControlItem22"
    Me.LayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem22.Size = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem22.TextVisible = False
    '
    'BCalcEditPvNZamestnavatel
    '
    resources.ApplyResources(Me.BCalcEditPvNZamestnavatel, "BCalcEditPvNZamestnavatel")
    Me.BCalcEditPvNZamestnavatel.EnterIndex = 0
    Me.BCalcEditPvNZamestnavatel.EnterStop = False
    Me.BCalcEditPvNZamestnavatel.HodnotaAutomatickyPamatat = False
    Me.BCalcEditPvNZamestnavatel.Name = "BCalcEditPvNZamestnavatel"
    Me.BCalcEditPvNZamestnavatel.NemenitDisabledColor = False
    Me.BCalcEditPvNZamestnavatel.NezobrazovatKalkulacku = True
    Me.BCalcEditPvNZamestnavatel.NezobrazovatNulu = False
    Me.BCalcEditPvNZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPvNZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPvNZamestnavatel.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditPvNZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPvNZamestnavatel.Properties.ReadOnly = True
    Me.BCalcEditPvNZamestnavatel.StyleController = Me.BLayoutControl1
    Me.BCalcEditPvNZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlItem23
    '
    Me.LayoutControlItem23.Control = Me.BCalcEditPvNZamestnavatel
    Me.LayoutControlItem23.Location = New System.Drawing.Point(414, 148)
    Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem23.MinSize = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem23.Name = "LayoutControlItem23"
    Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem23.Size = New System.Drawing.Size(150, 24)
    Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem23.TextVisible = False
    '
    'BCalcEditPoistneSpolu
    '
    resources.ApplyResources(Me.BCalcEditPoistneSpolu, "BCalcEditPoistneSpolu")
    Me.BCalcEditPoistneSpolu.EnterIndex = 0
    Me.BCalcEditPoistneSpolu.EnterStop = False
    Me.BCalcEditPoistneSpolu.HodnotaAutomatickyPamatat = False
    Me.BCalcEditPoistneSpolu.Name = "BCalcEditPoistneSpolu"
    Me.BCalcEditPoistneSpolu.NemenitDisabledColor = False
    Me.BCalcEditPoistneSpolu.NezobrazovatKalkulacku = True
    Me.BCalcEditPoistneSpolu.NezobrazovatNulu = False
    Me.BCalcEditPoistneSpolu.Properties.Appearance.Font = CType(resources.GetObject("BCalcEditPoistneSpolu.Properties.Appearance.Font"), System.Drawing.Font)
    Me.BCalcEditPoistneSpolu.Properties.Appearance.Options.UseFont = True
    Me.BCalcEditPoistneSpolu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPoistneSpolu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPoistneSpolu.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditPoistneSpolu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPoistneSpolu.Properties.ReadOnly = True
    Me.BCalcEditPoistneSpolu.StyleController = Me.BLayoutControl1
    Me.BCalcEditPoistneSpolu.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlItem24
    '
    Me.LayoutControlItem24.Control = Me.BCalcEditPoistneSpolu
    Me.LayoutControlItem24.Location = New System.Drawing.Point(414, 316)
    Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(150, 32)
    Me.LayoutControlItem24.MinSize = New System.Drawing.Size(150, 32)
    Me.LayoutControlItem24.Name = "LayoutControlItem24"
    Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 6, 6)
    Me.LayoutControlItem24.Size = New System.Drawing.Size(150, 32)
    Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
    Me.LayoutControlItem24.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem24.TextToControlDistance = 0
    Me.LayoutControlItem24.TextVisible = False
    '
    'BRadioGroupIdentifikator
    '
    resources.ApplyResources(Me.BRadioGroupIdentifikator, "BRadioGroupIdentifikator")
    Me.BRadioGroupIdentifikator.HodnotaAutomatickyPamatat = False
    Me.BRadioGroupIdentifikator.Name = "BRadioGroupIdentifikator"
    Me.BRadioGroupIdentifikator.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.BRadioGroupIdentifikator.Properties.Appearance.Options.UseBackColor = True
    Me.BRadioGroupIdentifikator.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.BRadioGroupIdentifikator.Properties.Columns = 2
    Me.BRadioGroupIdentifikator.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.BRadioGroupIdentifikator.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupIdentifikator.Properties.Items"), resources.GetString("BRadioGroupIdentifikator.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupIdentifikator.Properties.Items2"), resources.GetString("BRadioGroupIdentifikator.Properties.Items3"))})
    Me.BRadioGroupIdentifikator.StyleController = Me.BLayoutControl1
    '
    'LayoutControlItem25
    '
    Me.LayoutControlItem25.Control = Me.BRadioGroupIdentifikator
    Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 32)
    Me.LayoutControlItem25.Name = "LayoutControlItem25"
    Me.LayoutControlItem25.Size = New System.Drawing.Size(356, 33)
    resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
    Me.LayoutControlItem25.TextSize = New System.Drawing.Size(567, 48)
    Me.LayoutControlItem25.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'BLabel6
    '
    resources.ApplyResources(Me.BLabel6, "BLabel6")
    Me.BLabel6.Name = "BLabel6"
    '
    'LayoutControlItem26
    '
    Me.LayoutControlItem26.Control = Me.BLabel6
    Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 76)
    Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem26.MinSize = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem26.Name = "LayoutControlItem26"
    Me.LayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem26.Size = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem26.TextVisible = False
    '
    'BLabel7
    '
    resources.ApplyResources(Me.BLabel7, "BLabel7")
    Me.BLabel7.Name = "BLabel7"
    '
    'LayoutControlItem27
    '
    Me.LayoutControlItem27.Control = Me.BLabel7
    Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 100)
    Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem27.MinSize = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem27.Name = "LayoutControlItem27"
    Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem27.Size = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem27.TextVisible = False
    '
    'BLabel8
    '
    resources.ApplyResources(Me.BLabel8, "BLabel8")
    Me.BLabel8.Name = "BLabel8"
    '
    'LayoutControlItem28
    '
    Me.LayoutControlItem28.Control = Me.BLabel8
    Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 124)
    Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem28.MinSize = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem28.Name = "LayoutControlItem28"
    Me.LayoutControlItem28.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem28.Size = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem28.TextVisible = False
    '
    'BLabel9
    '
    resources.ApplyResources(Me.BLabel9, "BLabel9")
    Me.BLabel9.Name = "BLabel9"
    '
    'LayoutControlItem29
    '
    Me.LayoutControlItem29.Control = Me.BLabel9
    Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 148)
    Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem29.MinSize = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem29.Name = "LayoutControlItem29"
    Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem29.Size = New System.Drawing.Size(264, 24)
    Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem29.TextVisible = False
    '
    'BLabel10
    '
    resources.ApplyResources(Me.BLabel10, "BLabel10")
    Me.BLabel10.Name = "BLabel10"
    '
    'LayoutControlItem30
    '
    Me.LayoutControlItem30.Control = Me.BLabel10
    Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 316)
    Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(414, 32)
    Me.LayoutControlItem30.MinSize = New System.Drawing.Size(414, 32)
    Me.LayoutControlItem30.Name = "LayoutControlItem30"
    Me.LayoutControlItem30.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.LayoutControlItem30.Size = New System.Drawing.Size(414, 32)
    Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem30.TextVisible = False
    '
    'LClGroupPoistne
    '
    Me.LClGroupPoistne.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem5, Me.LayoutControlItem10, Me.LayoutControlItem8, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem30, Me.LayoutControlItem9, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem11, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem24, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem5, Me.BLayoutControlItem4, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.BLayoutControlItem6, Me.EmptySpaceItem11, Me.BLayoutControlItem8, Me.EmptySpaceItem12, Me.lciPotrLabel, Me.lciPotrNP, Me.lciPotrSP, Me.lciPotrIP, Me.lciPotrPvN, Me.lciPotrPFP, Me.lciPotrOsp, Me.lciPotrRFS, Me.EmptySpaceItem16, Me.BLayoutControlItem15, Me.BLayoutControlItem16, Me.BLayoutControlItem17, Me.lciPotrSpolu, Me.lciPotrUP, Me.lciPotrGP})
    Me.LClGroupPoistne.Location = New System.Drawing.Point(0, 250)
    Me.LClGroupPoistne.Name = "LClGroupPoistne"
    Me.LClGroupPoistne.OptionsItemText.TextToControlDistance = 5
    Me.LClGroupPoistne.Size = New System.Drawing.Size(730, 385)
    resources.ApplyResources(Me.LClGroupPoistne, "LClGroupPoistne")
    '
    'BLayoutControlItem2
    '
    Me.BLayoutControlItem2.Control = Me.BGridLookUpEditXnoSocPoistovna
    Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
    Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
    Me.BLayoutControlItem2.Size = New System.Drawing.Size(714, 30)
    resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
    Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(168, 13)
    '
    'BGridLookUpEditXnoSocPoistovna
    '
    Me.BGridLookUpEditXnoSocPoistovna.DetailMember = Nothing
    Me.BGridLookUpEditXnoSocPoistovna.EditValueObject = Nothing
    Me.BGridLookUpEditXnoSocPoistovna.EnterIndex = 0
    Me.BGridLookUpEditXnoSocPoistovna.EnterStop = False
    Me.BGridLookUpEditXnoSocPoistovna.Funkcie = Nothing
    Me.BGridLookUpEditXnoSocPoistovna.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BGridLookUpEditXnoSocPoistovna, "BGridLookUpEditXnoSocPoistovna")
    Me.BGridLookUpEditXnoSocPoistovna.Name = "BGridLookUpEditXnoSocPoistovna"
    Me.BGridLookUpEditXnoSocPoistovna.NoCriteriaAutoHodnota = False
    Me.BGridLookUpEditXnoSocPoistovna.NoUpAndDown = False
    Me.BGridLookUpEditXnoSocPoistovna.ParentObject = Nothing
    Me.BGridLookUpEditXnoSocPoistovna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoSocPoistovna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BGridLookUpEditXnoSocPoistovna.Properties.PopupView = Me.BGridLookUpEditXno1View
    Me.BGridLookUpEditXnoSocPoistovna.StyleController = Me.BLayoutControl1
    Me.BGridLookUpEditXnoSocPoistovna.VypniEditTlacitka = True
    Me.BGridLookUpEditXnoSocPoistovna.VypniTriBodkyTlacitka = True
    Me.BGridLookUpEditXnoSocPoistovna.ZapniPictureButtons = False
    '
    'BGridLookUpEditXno1View
    '
    Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
    Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
    Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
    Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
    '
    'BLayoutControlItem3
    '
    Me.BLayoutControlItem3.Control = Me.BSimpleButton1
    Me.BLayoutControlItem3.Location = New System.Drawing.Point(564, 316)
    Me.BLayoutControlItem3.MaxSize = New System.Drawing.Size(150, 32)
    Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(150, 32)
    Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
    Me.BLayoutControlItem3.Size = New System.Drawing.Size(150, 32)
    Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem3.TextVisible = False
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
    'BLayoutControlItem5
    '
    Me.BLayoutControlItem5.Control = Me.BCalcEditOSPZamestnanec
    Me.BLayoutControlItem5.Location = New System.Drawing.Point(264, 268)
    Me.BLayoutControlItem5.MaxSize = New System.Drawing.Size(150, 24)
    Me.BLayoutControlItem5.MinSize = New System.Drawing.Size(150, 24)
    Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
    Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.BLayoutControlItem5.Size = New System.Drawing.Size(150, 24)
    Me.BLayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem5.TextVisible = False
    '
    'BCalcEditOSPZamestnanec
    '
    resources.ApplyResources(Me.BCalcEditOSPZamestnanec, "BCalcEditOSPZamestnanec")
    Me.BCalcEditOSPZamestnanec.EnterIndex = 0
    Me.BCalcEditOSPZamestnanec.EnterStop = False
    Me.BCalcEditOSPZamestnanec.HodnotaAutomatickyPamatat = False
    Me.BCalcEditOSPZamestnanec.Name = "BCalcEditOSPZamestnanec"
    Me.BCalcEditOSPZamestnanec.NemenitDisabledColor = False
    Me.BCalcEditOSPZamestnanec.NezobrazovatKalkulacku = True
    Me.BCalcEditOSPZamestnanec.NezobrazovatNulu = False
    Me.BCalcEditOSPZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOSPZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditOSPZamestnanec.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditOSPZamestnanec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditOSPZamestnanec.Properties.ReadOnly = True
    Me.BCalcEditOSPZamestnanec.StyleController = Me.BLayoutControl1
    Me.BCalcEditOSPZamestnanec.ZobrazovatNulyZaDesCiarkou = False
    '
    'BLayoutControlItem4
    '
    Me.BLayoutControlItem4.Control = Me.BLabel11
    Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 268)
    Me.BLayoutControlItem4.MaxSize = New System.Drawing.Size(264, 24)
    Me.BLayoutControlItem4.MinSize = New System.Drawing.Size(1, 24)
    Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
    Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.BLayoutControlItem4.Size = New System.Drawing.Size(264, 24)
    Me.BLayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem4.TextVisible = False
    '
    'BLabel11
    '
    resources.ApplyResources(Me.BLabel11, "BLabel11")
    Me.BLabel11.Name = "BLabel11"
    '
    'EmptySpaceItem7
    '
    Me.EmptySpaceItem7.AllowHotTrack = False
    Me.EmptySpaceItem7.AppearanceItemCaption.Options.UseTextOptions = True
    Me.EmptySpaceItem7.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.EmptySpaceItem7.Location = New System.Drawing.Point(414, 268)
    Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(150, 24)
    Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(150, 24)
    Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
    Me.EmptySpaceItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.EmptySpaceItem7.Size = New System.Drawing.Size(150, 24)
    Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
    Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(168, 0)
    Me.EmptySpaceItem7.TextVisible = True
    '
    'EmptySpaceItem8
    '
    Me.EmptySpaceItem8.AllowHotTrack = False
    Me.EmptySpaceItem8.AppearanceItemCaption.Options.UseTextOptions = True
    Me.EmptySpaceItem8.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.EmptySpaceItem8.Location = New System.Drawing.Point(264, 196)
    Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(150, 24)
    Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(150, 24)
    Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
    Me.EmptySpaceItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.EmptySpaceItem8.Size = New System.Drawing.Size(150, 24)
    Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    resources.ApplyResources(Me.EmptySpaceItem8, "EmptySpaceItem8")
    Me.EmptySpaceItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(168, 20)
    Me.EmptySpaceItem8.TextVisible = True
    '
    'EmptySpaceItem9
    '
    Me.EmptySpaceItem9.AllowHotTrack = False
    Me.EmptySpaceItem9.AppearanceItemCaption.Options.UseTextOptions = True
    Me.EmptySpaceItem9.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.EmptySpaceItem9.Location = New System.Drawing.Point(264, 220)
    Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(150, 24)
    Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(150, 24)
    Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
    Me.EmptySpaceItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.EmptySpaceItem9.Size = New System.Drawing.Size(150, 24)
    Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    resources.ApplyResources(Me.EmptySpaceItem9, "EmptySpaceItem9")
    Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(168, 0)
    Me.EmptySpaceItem9.TextVisible = True
    '
    'EmptySpaceItem10
    '
    Me.EmptySpaceItem10.AllowHotTrack = False
    Me.EmptySpaceItem10.AppearanceItemCaption.Options.UseTextOptions = True
    Me.EmptySpaceItem10.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.EmptySpaceItem10.Location = New System.Drawing.Point(264, 244)
    Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(150, 24)
    Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(150, 24)
    Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
    Me.EmptySpaceItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.EmptySpaceItem10.Size = New System.Drawing.Size(150, 24)
    Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    resources.ApplyResources(Me.EmptySpaceItem10, "EmptySpaceItem10")
    Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(168, 0)
    Me.EmptySpaceItem10.TextVisible = True
    '
    'BLayoutControlItem6
    '
    Me.BLayoutControlItem6.Control = Me.BLabel12
    Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 172)
    Me.BLayoutControlItem6.MaxSize = New System.Drawing.Size(264, 24)
    Me.BLayoutControlItem6.MinSize = New System.Drawing.Size(264, 24)
    Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
    Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.BLayoutControlItem6.Size = New System.Drawing.Size(264, 24)
    Me.BLayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem6.TextVisible = False
    '
    'BLabel12
    '
    resources.ApplyResources(Me.BLabel12, "BLabel12")
    Me.BLabel12.Name = "BLabel12"
    '
    'EmptySpaceItem11
    '
    Me.EmptySpaceItem11.AllowHotTrack = False
    Me.EmptySpaceItem11.AppearanceItemCaption.Options.UseTextOptions = True
    Me.EmptySpaceItem11.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.EmptySpaceItem11.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    resources.ApplyResources(Me.EmptySpaceItem11, "EmptySpaceItem11")
    Me.EmptySpaceItem11.Location = New System.Drawing.Point(264, 172)
    Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(150, 24)
    Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(150, 24)
    Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
    Me.EmptySpaceItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.EmptySpaceItem11.Size = New System.Drawing.Size(150, 24)
    Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(252, 20)
    Me.EmptySpaceItem11.TextVisible = True
    '
    'BLayoutControlItem8
    '
    Me.BLayoutControlItem8.Control = Me.BCalcEditPFPZamestnavatel
    Me.BLayoutControlItem8.Location = New System.Drawing.Point(414, 172)
    Me.BLayoutControlItem8.MaxSize = New System.Drawing.Size(150, 24)
    Me.BLayoutControlItem8.MinSize = New System.Drawing.Size(150, 24)
    Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
    Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.BLayoutControlItem8.Size = New System.Drawing.Size(150, 24)
    Me.BLayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem8.TextVisible = False
    '
    'BCalcEditPFPZamestnavatel
    '
    resources.ApplyResources(Me.BCalcEditPFPZamestnavatel, "BCalcEditPFPZamestnavatel")
    Me.BCalcEditPFPZamestnavatel.EnterIndex = 0
    Me.BCalcEditPFPZamestnavatel.EnterStop = False
    Me.BCalcEditPFPZamestnavatel.HodnotaAutomatickyPamatat = False
    Me.BCalcEditPFPZamestnavatel.Name = "BCalcEditPFPZamestnavatel"
    Me.BCalcEditPFPZamestnavatel.NemenitDisabledColor = False
    Me.BCalcEditPFPZamestnavatel.NezobrazovatKalkulacku = True
    Me.BCalcEditPFPZamestnavatel.NezobrazovatNulu = False
    Me.BCalcEditPFPZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPFPZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPFPZamestnavatel.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditPFPZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPFPZamestnavatel.Properties.ReadOnly = True
    Me.BCalcEditPFPZamestnavatel.StyleController = Me.BLayoutControl1
    Me.BCalcEditPFPZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
    '
    'EmptySpaceItem12
    '
    Me.EmptySpaceItem12.AllowHotTrack = False
    Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 348)
    Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
    Me.EmptySpaceItem12.Size = New System.Drawing.Size(714, 10)
    Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
    '
    'lciPotrLabel
    '
    Me.lciPotrLabel.Control = Me.BLabel13
    Me.lciPotrLabel.Location = New System.Drawing.Point(564, 30)
    Me.lciPotrLabel.MaxSize = New System.Drawing.Size(150, 46)
    Me.lciPotrLabel.MinSize = New System.Drawing.Size(150, 46)
    Me.lciPotrLabel.Name = "lciPotrLabel"
    Me.lciPotrLabel.Size = New System.Drawing.Size(150, 46)
    Me.lciPotrLabel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.lciPotrLabel.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.lciPotrLabel.TextSize = New System.Drawing.Size(0, 0)
    Me.lciPotrLabel.TextToControlDistance = 0
    Me.lciPotrLabel.TextVisible = False
    '
    'BLabel13
    '
    resources.ApplyResources(Me.BLabel13, "BLabel13")
    Me.BLabel13.Name = "BLabel13"
    '
    'lciPotrNP
    '
    Me.lciPotrNP.Control = Me.BCalcEditNPZamestnavatelPot
    Me.lciPotrNP.Location = New System.Drawing.Point(564, 76)
    Me.lciPotrNP.MaxSize = New System.Drawing.Size(150, 24)
    Me.lciPotrNP.MinSize = New System.Drawing.Size(150, 24)
    Me.lciPotrNP.Name = "lciPotrNP"
    Me.lciPotrNP.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.lciPotrNP.Size = New System.Drawing.Size(150, 24)
    Me.lciPotrNP.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.lciPotrNP.TextSize = New System.Drawing.Size(0, 0)
    Me.lciPotrNP.TextVisible = False
    '
    'BCalcEditNPZamestnavatelPot
    '
    resources.ApplyResources(Me.BCalcEditNPZamestnavatelPot, "BCalcEditNPZamestnavatelPot")
    Me.BCalcEditNPZamestnavatelPot.EnterIndex = 0
    Me.BCalcEditNPZamestnavatelPot.EnterStop = False
    Me.BCalcEditNPZamestnavatelPot.HodnotaAutomatickyPamatat = False
    Me.BCalcEditNPZamestnavatelPot.Name = "BCalcEditNPZamestnavatelPot"
    Me.BCalcEditNPZamestnavatelPot.NemenitDisabledColor = False
    Me.BCalcEditNPZamestnavatelPot.NezobrazovatKalkulacku = True
    Me.BCalcEditNPZamestnavatelPot.NezobrazovatNulu = False
    Me.BCalcEditNPZamestnavatelPot.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.BCalcEditNPZamestnavatelPot.Properties.Appearance.Options.UseBackColor = True
    Me.BCalcEditNPZamestnavatelPot.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNPZamestnavatelPot.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditNPZamestnavatelPot.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditNPZamestnavatelPot.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditNPZamestnavatelPot.StyleController = Me.BLayoutControl1
    Me.BCalcEditNPZamestnavatelPot.ZobrazovatNulyZaDesCiarkou = False
    '
    'lciPotrSP
    '
    Me.lciPotrSP.Control = Me.BCalcEditSPZamestnavatelPot
    Me.lciPotrSP.Location = New System.Drawing.Point(564, 100)
    Me.lciPotrSP.MaxSize = New System.Drawing.Size(150, 24)
    Me.lciPotrSP.MinSize = New System.Drawing.Size(150, 24)
    Me.lciPotrSP.Name = "lciPotrSP"
    Me.lciPotrSP.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.lciPotrSP.Size = New System.Drawing.Size(150, 24)
    Me.lciPotrSP.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.lciPotrSP.TextSize = New System.Drawing.Size(0, 0)
    Me.lciPotrSP.TextVisible = False
    '
    'BCalcEditSPZamestnavatelPot
    '
    resources.ApplyResources(Me.BCalcEditSPZamestnavatelPot, "BCalcEditSPZamestnavatelPot")
    Me.BCalcEditSPZamestnavatelPot.EnterIndex = 0
    Me.BCalcEditSPZamestnavatelPot.EnterStop = False
    Me.BCalcEditSPZamestnavatelPot.HodnotaAutomatickyPamatat = False
    Me.BCalcEditSPZamestnavatelPot.Name = "BCalcEditSPZamestnavatelPot"
    Me.BCalcEditSPZamestnavatelPot.NemenitDisabledColor = False
    Me.BCalcEditSPZamestnavatelPot.NezobrazovatKalkulacku = True
    Me.BCalcEditSPZamestnavatelPot.NezobrazovatNulu = False
    Me.BCalcEditSPZamestnavatelPot.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.BCalcEditSPZamestnavatelPot.Properties.Appearance.Options.UseBackColor = True
    Me.BCalcEditSPZamestnavatelPot.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSPZamestnavatelPot.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditSPZamestnavatelPot.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditSPZamestnavatelPot.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditSPZamestnavatelPot.StyleController = Me.BLayoutControl1
    Me.BCalcEditSPZamestnavatelPot.ZobrazovatNulyZaDesCiarkou = False
    '
    'lciPotrIP
    '
    Me.lciPotrIP.Control = Me.BCalcEditIPZamestnavatelPot
    Me.lciPotrIP.Location = New System.Drawing.Point(564, 124)
    Me.lciPotrIP.MaxSize = New System.Drawing.Size(150, 24)
    Me.lciPotrIP.MinSize = New System.Drawing.Size(150, 24)
    Me.lciPotrIP.Name = "lciPotrIP"
    Me.lciPotrIP.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.lciPotrIP.Size = New System.Drawing.Size(150, 24)
    Me.lciPotrIP.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.lciPotrIP.TextSize = New System.Drawing.Size(0, 0)
    Me.lciPotrIP.TextVisible = False
    '
    'BCalcEditIPZamestnavatelPot
    '
    resources.ApplyResources(Me.BCalcEditIPZamestnavatelPot, "BCalcEditIPZamestnavatelPot")
    Me.BCalcEditIPZamestnavatelPot.EnterIndex = 0
    Me.BCalcEditIPZamestnavatelPot.EnterStop = False
    Me.BCalcEditIPZamestnavatelPot.HodnotaAutomatickyPamatat = False
    Me.BCalcEditIPZamestnavatelPot.Name = "BCalcEditIPZamestnavatelPot"
    Me.BCalcEditIPZamestnavatelPot.NemenitDisabledColor = False
    Me.BCalcEditIPZamestnavatelPot.NezobrazovatKalkulacku = True
    Me.BCalcEditIPZamestnavatelPot.NezobrazovatNulu = False
    Me.BCalcEditIPZamestnavatelPot.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.BCalcEditIPZamestnavatelPot.Properties.Appearance.Options.UseBackColor = True
    Me.BCalcEditIPZamestnavatelPot.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditIPZamestnavatelPot.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditIPZamestnavatelPot.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditIPZamestnavatelPot.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditIPZamestnavatelPot.StyleController = Me.BLayoutControl1
    Me.BCalcEditIPZamestnavatelPot.ZobrazovatNulyZaDesCiarkou = False
    '
    'lciPotrPvN
    '
    Me.lciPotrPvN.Control = Me.BCalcEditPvNZamestnavatelPot
    Me.lciPotrPvN.Location = New System.Drawing.Point(564, 148)
    Me.lciPotrPvN.MaxSize = New System.Drawing.Size(150, 24)
    Me.lciPotrPvN.MinSize = New System.Drawing.Size(150, 24)
    Me.lciPotrPvN.Name = "lciPotrPvN"
    Me.lciPotrPvN.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.lciPotrPvN.Size = New System.Drawing.Size(150, 24)
    Me.lciPotrPvN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.lciPotrPvN.TextSize = New System.Drawing.Size(0, 0)
    Me.lciPotrPvN.TextVisible = False
    '
    'BCalcEditPvNZamestnavatelPot
    '
    resources.ApplyResources(Me.BCalcEditPvNZamestnavatelPot, "BCalcEditPvNZamestnavatelPot")
    Me.BCalcEditPvNZamestnavatelPot.EnterIndex = 0
    Me.BCalcEditPvNZamestnavatelPot.EnterStop = False
    Me.BCalcEditPvNZamestnavatelPot.HodnotaAutomatickyPamatat = False
    Me.BCalcEditPvNZamestnavatelPot.Name = "BCalcEditPvNZamestnavatelPot"
    Me.BCalcEditPvNZamestnavatelPot.NemenitDisabledColor = False
    Me.BCalcEditPvNZamestnavatelPot.NezobrazovatKalkulacku = True
    Me.BCalcEditPvNZamestnavatelPot.NezobrazovatNulu = False
    Me.BCalcEditPvNZamestnavatelPot.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.BCalcEditPvNZamestnavatelPot.Properties.Appearance.Options.UseBackColor = True
    Me.BCalcEditPvNZamestnavatelPot.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPvNZamestnavatelPot.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPvNZamestnavatelPot.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditPvNZamestnavatelPot.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPvNZamestnavatelPot.StyleController = Me.BLayoutControl1
    Me.BCalcEditPvNZamestnavatelPot.ZobrazovatNulyZaDesCiarkou = False
    '
    'lciPotrPFP
    '
    Me.lciPotrPFP.Control = Me.BCalcEditPFPZamestnavatelPot
    Me.lciPotrPFP.Location = New System.Drawing.Point(564, 172)
    Me.lciPotrPFP.MaxSize = New System.Drawing.Size(150, 24)
    Me.lciPotrPFP.MinSize = New System.Drawing.Size(150, 24)
    Me.lciPotrPFP.Name = "lciPotrPFP"
    Me.lciPotrPFP.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.lciPotrPFP.Size = New System.Drawing.Size(150, 24)
    Me.lciPotrPFP.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.lciPotrPFP.TextSize = New System.Drawing.Size(0, 0)
    Me.lciPotrPFP.TextVisible = False
    '
    'BCalcEditPFPZamestnavatelPot
    '
    resources.ApplyResources(Me.BCalcEditPFPZamestnavatelPot, "BCalcEditPFPZamestnavatelPot")
    Me.BCalcEditPFPZamestnavatelPot.EnterIndex = 0
    Me.BCalcEditPFPZamestnavatelPot.EnterStop = False
    Me.BCalcEditPFPZamestnavatelPot.HodnotaAutomatickyPamatat = False
    Me.BCalcEditPFPZamestnavatelPot.Name = "BCalcEditPFPZamestnavatelPot"
    Me.BCalcEditPFPZamestnavatelPot.NemenitDisabledColor = False
    Me.BCalcEditPFPZamestnavatelPot.NezobrazovatKalkulacku = True
    Me.BCalcEditPFPZamestnavatelPot.NezobrazovatNulu = False
    Me.BCalcEditPFPZamestnavatelPot.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.BCalcEditPFPZamestnavatelPot.Properties.Appearance.Options.UseBackColor = True
    Me.BCalcEditPFPZamestnavatelPot.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPFPZamestnavatelPot.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPFPZamestnavatelPot.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditPFPZamestnavatelPot.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPFPZamestnavatelPot.StyleController = Me.BLayoutControl1
    Me.BCalcEditPFPZamestnavatelPot.ZobrazovatNulyZaDesCiarkou = False
    '
    'lciPotrOsp
    '
    Me.lciPotrOsp.AllowHotTrack = False
    Me.lciPotrOsp.AppearanceItemCaption.Options.UseTextOptions = True
    Me.lciPotrOsp.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lciPotrOsp.AppearanceItemCaptionDisabled.Options.UseTextOptions = True
    Me.lciPotrOsp.AppearanceItemCaptionDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.lciPotrOsp.Location = New System.Drawing.Point(564, 268)
    Me.lciPotrOsp.Name = "lciPotrOsp"
    Me.lciPotrOsp.Size = New System.Drawing.Size(150, 24)
    resources.ApplyResources(Me.lciPotrOsp, "lciPotrOsp")
    Me.lciPotrOsp.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.lciPotrOsp.TextSize = New System.Drawing.Size(50, 20)
    Me.lciPotrOsp.TextVisible = True
    '
    'lciPotrRFS
    '
    Me.lciPotrRFS.Control = Me.BCalcEditRFSZamestnavatelPot
    Me.lciPotrRFS.Location = New System.Drawing.Point(564, 244)
    Me.lciPotrRFS.MaxSize = New System.Drawing.Size(150, 24)
    Me.lciPotrRFS.MinSize = New System.Drawing.Size(150, 24)
    Me.lciPotrRFS.Name = "lciPotrRFS"
    Me.lciPotrRFS.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.lciPotrRFS.Size = New System.Drawing.Size(150, 24)
    Me.lciPotrRFS.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.lciPotrRFS.TextSize = New System.Drawing.Size(0, 0)
    Me.lciPotrRFS.TextVisible = False
    '
    'BCalcEditRFSZamestnavatelPot
    '
    resources.ApplyResources(Me.BCalcEditRFSZamestnavatelPot, "BCalcEditRFSZamestnavatelPot")
    Me.BCalcEditRFSZamestnavatelPot.EnterIndex = 0
    Me.BCalcEditRFSZamestnavatelPot.EnterStop = False
    Me.BCalcEditRFSZamestnavatelPot.HodnotaAutomatickyPamatat = False
    Me.BCalcEditRFSZamestnavatelPot.Name = "BCalcEditRFSZamestnavatelPot"
    Me.BCalcEditRFSZamestnavatelPot.NemenitDisabledColor = False
    Me.BCalcEditRFSZamestnavatelPot.NezobrazovatKalkulacku = True
    Me.BCalcEditRFSZamestnavatelPot.NezobrazovatNulu = False
    Me.BCalcEditRFSZamestnavatelPot.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.BCalcEditRFSZamestnavatelPot.Properties.Appearance.Options.UseBackColor = True
    Me.BCalcEditRFSZamestnavatelPot.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRFSZamestnavatelPot.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditRFSZamestnavatelPot.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditRFSZamestnavatelPot.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditRFSZamestnavatelPot.StyleController = Me.BLayoutControl1
    Me.BCalcEditRFSZamestnavatelPot.ZobrazovatNulyZaDesCiarkou = False
    '
    'EmptySpaceItem16
    '
    Me.EmptySpaceItem16.AllowHotTrack = False
    Me.EmptySpaceItem16.Location = New System.Drawing.Point(714, 0)
    Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
    Me.EmptySpaceItem16.Size = New System.Drawing.Size(10, 358)
    Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
    '
    'BLayoutControlItem15
    '
    Me.BLayoutControlItem15.Control = Me.BLabel14
    Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 292)
    Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
    Me.BLayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.BLayoutControlItem15.Size = New System.Drawing.Size(264, 24)
    Me.BLayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem15.TextToControlDistance = 0
    Me.BLayoutControlItem15.TextVisible = False
    '
    'BLabel14
    '
    resources.ApplyResources(Me.BLabel14, "BLabel14")
    Me.BLabel14.Name = "BLabel14"
    '
    'BLayoutControlItem16
    '
    Me.BLayoutControlItem16.Control = Me.BCalcEditSpoluZamestnanec
    Me.BLayoutControlItem16.Location = New System.Drawing.Point(264, 292)
    Me.BLayoutControlItem16.MaxSize = New System.Drawing.Size(150, 24)
    Me.BLayoutControlItem16.MinSize = New System.Drawing.Size(150, 24)
    Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
    Me.BLayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.BLayoutControlItem16.Size = New System.Drawing.Size(150, 24)
    Me.BLayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.BLayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem16.TextToControlDistance = 0
    Me.BLayoutControlItem16.TextVisible = False
    '
    'BCalcEditSpoluZamestnanec
    '
    resources.ApplyResources(Me.BCalcEditSpoluZamestnanec, "BCalcEditSpoluZamestnanec")
    Me.BCalcEditSpoluZamestnanec.EnterIndex = 0
    Me.BCalcEditSpoluZamestnanec.EnterStop = False
    Me.BCalcEditSpoluZamestnanec.HodnotaAutomatickyPamatat = False
    Me.BCalcEditSpoluZamestnanec.Name = "BCalcEditSpoluZamestnanec"
    Me.BCalcEditSpoluZamestnanec.NemenitDisabledColor = False
    Me.BCalcEditSpoluZamestnanec.NezobrazovatKalkulacku = True
    Me.BCalcEditSpoluZamestnanec.NezobrazovatNulu = False
    Me.BCalcEditSpoluZamestnanec.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.BCalcEditSpoluZamestnanec.Properties.Appearance.Options.UseBackColor = True
    Me.BCalcEditSpoluZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSpoluZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditSpoluZamestnanec.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditSpoluZamestnanec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditSpoluZamestnanec.StyleController = Me.BLayoutControl1
    Me.BCalcEditSpoluZamestnanec.ZobrazovatNulyZaDesCiarkou = False
    '
    'BLayoutControlItem17
    '
    Me.BLayoutControlItem17.Control = Me.BCalcEditSpoluZamtel
    Me.BLayoutControlItem17.Location = New System.Drawing.Point(414, 292)
    Me.BLayoutControlItem17.MaxSize = New System.Drawing.Size(150, 24)
    Me.BLayoutControlItem17.MinSize = New System.Drawing.Size(150, 24)
    Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
    Me.BLayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.BLayoutControlItem17.Size = New System.Drawing.Size(150, 24)
    Me.BLayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.BLayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem17.TextToControlDistance = 0
    Me.BLayoutControlItem17.TextVisible = False
    '
    'BCalcEditSpoluZamtel
    '
    resources.ApplyResources(Me.BCalcEditSpoluZamtel, "BCalcEditSpoluZamtel")
    Me.BCalcEditSpoluZamtel.EnterIndex = 0
    Me.BCalcEditSpoluZamtel.EnterStop = False
    Me.BCalcEditSpoluZamtel.HodnotaAutomatickyPamatat = False
    Me.BCalcEditSpoluZamtel.Name = "BCalcEditSpoluZamtel"
    Me.BCalcEditSpoluZamtel.NemenitDisabledColor = False
    Me.BCalcEditSpoluZamtel.NezobrazovatKalkulacku = True
    Me.BCalcEditSpoluZamtel.NezobrazovatNulu = False
    Me.BCalcEditSpoluZamtel.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.BCalcEditSpoluZamtel.Properties.Appearance.Options.UseBackColor = True
    Me.BCalcEditSpoluZamtel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSpoluZamtel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditSpoluZamtel.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditSpoluZamtel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditSpoluZamtel.StyleController = Me.BLayoutControl1
    Me.BCalcEditSpoluZamtel.ZobrazovatNulyZaDesCiarkou = False
    '
    'lciPotrSpolu
    '
    Me.lciPotrSpolu.Control = Me.BCalcEditSpoluZamtelPot
    Me.lciPotrSpolu.Location = New System.Drawing.Point(564, 292)
    Me.lciPotrSpolu.MaxSize = New System.Drawing.Size(150, 24)
    Me.lciPotrSpolu.MinSize = New System.Drawing.Size(150, 24)
    Me.lciPotrSpolu.Name = "lciPotrSpolu"
    Me.lciPotrSpolu.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.lciPotrSpolu.Size = New System.Drawing.Size(150, 24)
    Me.lciPotrSpolu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.lciPotrSpolu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.lciPotrSpolu.TextSize = New System.Drawing.Size(0, 0)
    Me.lciPotrSpolu.TextToControlDistance = 0
    Me.lciPotrSpolu.TextVisible = False
    '
    'BCalcEditSpoluZamtelPot
    '
    resources.ApplyResources(Me.BCalcEditSpoluZamtelPot, "BCalcEditSpoluZamtelPot")
    Me.BCalcEditSpoluZamtelPot.EnterIndex = 0
    Me.BCalcEditSpoluZamtelPot.EnterStop = False
    Me.BCalcEditSpoluZamtelPot.HodnotaAutomatickyPamatat = False
    Me.BCalcEditSpoluZamtelPot.Name = "BCalcEditSpoluZamtelPot"
    Me.BCalcEditSpoluZamtelPot.NemenitDisabledColor = False
    Me.BCalcEditSpoluZamtelPot.NezobrazovatKalkulacku = True
    Me.BCalcEditSpoluZamtelPot.NezobrazovatNulu = False
    Me.BCalcEditSpoluZamtelPot.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.BCalcEditSpoluZamtelPot.Properties.Appearance.Options.UseBackColor = True
    Me.BCalcEditSpoluZamtelPot.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSpoluZamtelPot.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditSpoluZamtelPot.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditSpoluZamtelPot.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditSpoluZamtelPot.StyleController = Me.BLayoutControl1
    Me.BCalcEditSpoluZamtelPot.ZobrazovatNulyZaDesCiarkou = False
    '
    'lciPotrUP
    '
    Me.lciPotrUP.Control = Me.BCalcEditUPZamestnavatelPot
    Me.lciPotrUP.Location = New System.Drawing.Point(564, 196)
    Me.lciPotrUP.Name = "lciPotrUP"
    Me.lciPotrUP.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.lciPotrUP.Size = New System.Drawing.Size(150, 24)
    Me.lciPotrUP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.lciPotrUP.TextSize = New System.Drawing.Size(0, 0)
    Me.lciPotrUP.TextToControlDistance = 0
    Me.lciPotrUP.TextVisible = False
    '
    'BCalcEditUPZamestnavatelPot
    '
    resources.ApplyResources(Me.BCalcEditUPZamestnavatelPot, "BCalcEditUPZamestnavatelPot")
    Me.BCalcEditUPZamestnavatelPot.EnterIndex = 0
    Me.BCalcEditUPZamestnavatelPot.EnterStop = False
    Me.BCalcEditUPZamestnavatelPot.HodnotaAutomatickyPamatat = False
    Me.BCalcEditUPZamestnavatelPot.Name = "BCalcEditUPZamestnavatelPot"
    Me.BCalcEditUPZamestnavatelPot.NemenitDisabledColor = False
    Me.BCalcEditUPZamestnavatelPot.NezobrazovatKalkulacku = True
    Me.BCalcEditUPZamestnavatelPot.NezobrazovatNulu = False
    Me.BCalcEditUPZamestnavatelPot.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.BCalcEditUPZamestnavatelPot.Properties.Appearance.Options.UseBackColor = True
    Me.BCalcEditUPZamestnavatelPot.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditUPZamestnavatelPot.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditUPZamestnavatelPot.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditUPZamestnavatelPot.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditUPZamestnavatelPot.StyleController = Me.BLayoutControl1
    Me.BCalcEditUPZamestnavatelPot.ZobrazovatNulyZaDesCiarkou = False
    '
    'lciPotrGP
    '
    Me.lciPotrGP.Control = Me.BCalcEditGPZamestnavatelPot
    Me.lciPotrGP.Location = New System.Drawing.Point(564, 220)
    Me.lciPotrGP.Name = "lciPotrGP"
    Me.lciPotrGP.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 2, 2)
    Me.lciPotrGP.Size = New System.Drawing.Size(150, 24)
    Me.lciPotrGP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.lciPotrGP.TextSize = New System.Drawing.Size(0, 0)
    Me.lciPotrGP.TextToControlDistance = 0
    Me.lciPotrGP.TextVisible = False
    '
    'BCalcEditGPZamestnavatelPot
    '
    resources.ApplyResources(Me.BCalcEditGPZamestnavatelPot, "BCalcEditGPZamestnavatelPot")
    Me.BCalcEditGPZamestnavatelPot.EnterIndex = 0
    Me.BCalcEditGPZamestnavatelPot.EnterStop = False
    Me.BCalcEditGPZamestnavatelPot.HodnotaAutomatickyPamatat = False
    Me.BCalcEditGPZamestnavatelPot.Name = "BCalcEditGPZamestnavatelPot"
    Me.BCalcEditGPZamestnavatelPot.NemenitDisabledColor = False
    Me.BCalcEditGPZamestnavatelPot.NezobrazovatKalkulacku = True
    Me.BCalcEditGPZamestnavatelPot.NezobrazovatNulu = False
    Me.BCalcEditGPZamestnavatelPot.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.BCalcEditGPZamestnavatelPot.Properties.Appearance.Options.UseBackColor = True
    Me.BCalcEditGPZamestnavatelPot.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditGPZamestnavatelPot.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditGPZamestnavatelPot.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditGPZamestnavatelPot.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditGPZamestnavatelPot.StyleController = Me.BLayoutControl1
    Me.BCalcEditGPZamestnavatelPot.ZobrazovatNulyZaDesCiarkou = False
    '
    'BRadioGroupZamnecZamtel
    '
    resources.ApplyResources(Me.BRadioGroupZamnecZamtel, "BRadioGroupZamnecZamtel")
    Me.BRadioGroupZamnecZamtel.HodnotaAutomatickyPamatat = False
    Me.BRadioGroupZamnecZamtel.Name = "BRadioGroupZamnecZamtel"
    Me.BRadioGroupZamnecZamtel.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.BRadioGroupZamnecZamtel.Properties.Appearance.Options.UseBackColor = True
    Me.BRadioGroupZamnecZamtel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.BRadioGroupZamnecZamtel.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupZamnecZamtel.Properties.Items"), resources.GetString("BRadioGroupZamnecZamtel.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupZamnecZamtel.Properties.Items2"), resources.GetString("BRadioGroupZamnecZamtel.Properties.Items3"))})
    Me.BRadioGroupZamnecZamtel.StyleController = Me.BLayoutControl1
    '
    'LCItemZoznamPoistne
    '
    Me.LCItemZoznamPoistne.Control = Me.BRadioGroupZamnecZamtel
    Me.LCItemZoznamPoistne.Location = New System.Drawing.Point(0, 210)
    Me.LCItemZoznamPoistne.MaxSize = New System.Drawing.Size(0, 123)
    Me.LCItemZoznamPoistne.MinSize = New System.Drawing.Size(400, 40)
    Me.LCItemZoznamPoistne.Name = "LCItemZoznamPoistne"
    Me.LCItemZoznamPoistne.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 5, 5, 5)
    Me.LCItemZoznamPoistne.Size = New System.Drawing.Size(435, 40)
    Me.LCItemZoznamPoistne.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    resources.ApplyResources(Me.LCItemZoznamPoistne, "LCItemZoznamPoistne")
    Me.LCItemZoznamPoistne.TextSize = New System.Drawing.Size(168, 13)
    '
    'LCGroupCharakter
    '
    Me.LCGroupCharakter.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.EmptySpaceItem3, Me.LayoutControlItem6, Me.EmptySpaceItem4})
    Me.LCGroupCharakter.Location = New System.Drawing.Point(0, 159)
    Me.LCGroupCharakter.Name = "LCGroupCharakter"
    Me.LCGroupCharakter.OptionsItemText.TextToControlDistance = 5
    Me.LCGroupCharakter.Size = New System.Drawing.Size(730, 27)
    Me.LCGroupCharakter.TextVisible = False
    '
    'EmptySpaceItem4
    '
    Me.EmptySpaceItem4.AllowHotTrack = False
    Me.EmptySpaceItem4.Location = New System.Drawing.Point(706, 0)
    Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
    Me.EmptySpaceItem4.Size = New System.Drawing.Size(18, 21)
    Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
    '
    'BGridLookUpEditXnoSPSK
    '
    Me.BGridLookUpEditXnoSPSK.DetailMember = Nothing
    Me.BGridLookUpEditXnoSPSK.EditValueObject = Nothing
    Me.BGridLookUpEditXnoSPSK.EnterIndex = 0
    Me.BGridLookUpEditXnoSPSK.EnterStop = False
    Me.BGridLookUpEditXnoSPSK.Funkcie = Nothing
    Me.BGridLookUpEditXnoSPSK.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BGridLookUpEditXnoSPSK, "BGridLookUpEditXnoSPSK")
    Me.BGridLookUpEditXnoSPSK.Name = "BGridLookUpEditXnoSPSK"
    Me.BGridLookUpEditXnoSPSK.NoCriteriaAutoHodnota = False
    Me.BGridLookUpEditXnoSPSK.NoUpAndDown = False
    Me.BGridLookUpEditXnoSPSK.ParentObject = Nothing
    Me.BGridLookUpEditXnoSPSK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoSPSK.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BGridLookUpEditXnoSPSK.Properties.PopupView = Me.GridView1
    Me.BGridLookUpEditXnoSPSK.StyleController = Me.BLayoutControl1
    Me.BGridLookUpEditXnoSPSK.VypniEditTlacitka = True
    Me.BGridLookUpEditXnoSPSK.VypniTriBodkyTlacitka = True
    Me.BGridLookUpEditXnoSPSK.ZapniPictureButtons = False
    '
    'GridView1
    '
    Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
    Me.GridView1.Name = "GridView1"
    Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
    Me.GridView1.OptionsView.ShowGroupPanel = False
    '
    'BLayoutControlItem1
    '
    Me.BLayoutControlItem1.Control = Me.BGridLookUpEditXnoSPSK
    Me.BLayoutControlItem1.Location = New System.Drawing.Point(210, 0)
    Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
    Me.BLayoutControlItem1.Size = New System.Drawing.Size(520, 30)
    resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
    Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(87, 13)
    Me.BLayoutControlItem1.TextToControlDistance = 5
    '
    'SimpleLabelItem1
    '
    Me.SimpleLabelItem1.AllowHotTrack = False
    Me.SimpleLabelItem1.Location = New System.Drawing.Point(241, 192)
    Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
    Me.SimpleLabelItem1.Size = New System.Drawing.Size(237, 23)
    Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(168, 13)
    '
    'lciZoznam
    '
    Me.lciZoznam.AllowHotTrack = False
    Me.lciZoznam.Location = New System.Drawing.Point(435, 210)
    Me.lciZoznam.Name = "lciZoznam"
    Me.lciZoznam.Size = New System.Drawing.Size(295, 40)
    Me.lciZoznam.TextSize = New System.Drawing.Size(0, 0)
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
    resources.ApplyResources(Me.BSearchLookUpEditXnoPracPomer, "BSearchLookUpEditXnoPracPomer")
    Me.BSearchLookUpEditXnoPracPomer.Name = "BSearchLookUpEditXnoPracPomer"
    Me.BSearchLookUpEditXnoPracPomer.NoUpAndDown = True
    Me.BSearchLookUpEditXnoPracPomer.OknoZVonka = False
    Me.BSearchLookUpEditXnoPracPomer.ParentObject = Nothing
    Me.BSearchLookUpEditXnoPracPomer.Properties.AllowMouseWheel = False
    Me.BSearchLookUpEditXnoPracPomer.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
    Me.BSearchLookUpEditXnoPracPomer.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BSearchLookUpEditXnoPracPomer.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BSearchLookUpEditXnoPracPomer.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
    Me.BSearchLookUpEditXnoPracPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoPracPomer.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BSearchLookUpEditXnoPracPomer.Properties.NullText = resources.GetString("BSearchLookUpEditXnoPracPomer.Properties.NullText")
    Me.BSearchLookUpEditXnoPracPomer.Properties.PopupView = Me.BSearchLookUpEditXno1View
    Me.BSearchLookUpEditXnoPracPomer.StyleController = Me.BLayoutControl1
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
    'lciPracovnyPomer
    '
    Me.lciPracovnyPomer.Control = Me.BSearchLookUpEditXnoPracPomer
    Me.lciPracovnyPomer.Location = New System.Drawing.Point(0, 0)
    Me.lciPracovnyPomer.Name = "lciPracovnyPomer"
    Me.lciPracovnyPomer.Size = New System.Drawing.Size(724, 30)
    resources.ApplyResources(Me.lciPracovnyPomer, "lciPracovnyPomer")
    Me.lciPracovnyPomer.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.lciPracovnyPomer.TextSize = New System.Drawing.Size(90, 13)
    Me.lciPracovnyPomer.TextToControlDistance = 5
    '
    'lcgZiadostVratitBPD
    '
    Me.lcgZiadostVratitBPD.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPracovnyPomer, Me.BLayoutControlItem7, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.EmptySpaceItem2})
    Me.lcgZiadostVratitBPD.Location = New System.Drawing.Point(0, 30)
    Me.lcgZiadostVratitBPD.Name = "lcgZiadostVratitBPD"
    Me.lcgZiadostVratitBPD.Size = New System.Drawing.Size(730, 129)
    resources.ApplyResources(Me.lcgZiadostVratitBPD, "lcgZiadostVratitBPD")
    Me.lcgZiadostVratitBPD.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'BTextEditDovod
    '
    Me.BTextEditDovod.EnterIndex = 0
    Me.BTextEditDovod.EnterStop = False
    Me.BTextEditDovod.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTextEditDovod, "BTextEditDovod")
    Me.BTextEditDovod.Name = "BTextEditDovod"
    Me.BTextEditDovod.NoUpAndDown = True
    Me.BTextEditDovod.ReadOnlyKeepNormalColors = True
    Me.BTextEditDovod.StyleController = Me.BLayoutControl1
    '
    'BLayoutControlItem7
    '
    Me.BLayoutControlItem7.Control = Me.BTextEditDovod
    Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 30)
    Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
    Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.BLayoutControlItem7.Size = New System.Drawing.Size(724, 24)
    resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
    Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(90, 20)
    Me.BLayoutControlItem7.TextToControlDistance = 5
    '
    'BTextEditObdobie
    '
    Me.BTextEditObdobie.EnterIndex = 0
    Me.BTextEditObdobie.EnterStop = False
    Me.BTextEditObdobie.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTextEditObdobie, "BTextEditObdobie")
    Me.BTextEditObdobie.Name = "BTextEditObdobie"
    Me.BTextEditObdobie.NoUpAndDown = True
    Me.BTextEditObdobie.ReadOnlyKeepNormalColors = True
    Me.BTextEditObdobie.StyleController = Me.BLayoutControl1
    '
    'BLayoutControlItem9
    '
    Me.BLayoutControlItem9.Control = Me.BTextEditObdobie
    Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 54)
    Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
    Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.BLayoutControlItem9.Size = New System.Drawing.Size(724, 24)
    resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
    Me.BLayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(90, 20)
    Me.BLayoutControlItem9.TextToControlDistance = 5
    '
    'BCalcEditSuma
    '
    Me.BCalcEditSuma.EnterIndex = 0
    Me.BCalcEditSuma.EnterStop = False
    Me.BCalcEditSuma.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditSuma, "BCalcEditSuma")
    Me.BCalcEditSuma.Name = "BCalcEditSuma"
    Me.BCalcEditSuma.NemenitDisabledColor = False
    Me.BCalcEditSuma.NezobrazovatKalkulacku = True
    Me.BCalcEditSuma.NezobrazovatNulu = False
    Me.BCalcEditSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditSuma.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditSuma.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditSuma.Properties.EditFormat.FormatString = "{0:#,##0.00;;\0.00}"
    Me.BCalcEditSuma.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditSuma.StyleController = Me.BLayoutControl1
    Me.BCalcEditSuma.ZobrazovatNulyZaDesCiarkou = False
    '
    'BLayoutControlItem10
    '
    Me.BLayoutControlItem10.Control = Me.BCalcEditSuma
    Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 78)
    Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
    Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
    Me.BLayoutControlItem10.Size = New System.Drawing.Size(249, 24)
    resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
    Me.BLayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(90, 20)
    Me.BLayoutControlItem10.TextToControlDistance = 5
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = False
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(249, 78)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(475, 24)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'TlacakVykazySP
    '
    resources.ApplyResources(Me, "$this")
    Me.Name = "TlacakVykazySP"
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BEnumGridLookUpEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItemTriedenie, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ComboBoxCharakterDavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditNPZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditNPZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditSPZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditIPZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditPvNZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditUPZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditGPZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditRFSZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditSPZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditIPZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditPvNZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditPoistneSpolu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BRadioGroupIdentifikator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LClGroupPoistne, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BGridLookUpEditXnoSocPoistovna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditOSPZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditPFPZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciPotrLabel, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciPotrNP, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditNPZamestnavatelPot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciPotrSP, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditSPZamestnavatelPot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciPotrIP, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditIPZamestnavatelPot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciPotrPvN, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditPvNZamestnavatelPot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciPotrPFP, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditPFPZamestnavatelPot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciPotrOsp, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciPotrRFS, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditRFSZamestnavatelPot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditSpoluZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditSpoluZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciPotrSpolu, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditSpoluZamtelPot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciPotrUP, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditUPZamestnavatelPot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciPotrGP, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditGPZamestnavatelPot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BRadioGroupZamnecZamtel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LCItemZoznamPoistne, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LCGroupCharakter, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BGridLookUpEditXnoSPSK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciZoznam, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BSearchLookUpEditXnoPracPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciPracovnyPomer, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lcgZiadostVratitBPD, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BTextEditDovod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BTextEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
End Namespace
