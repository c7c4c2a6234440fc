Namespace EcoSun.Win.Pam
Partial Class TlacakVykazyZP
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakVykazyZP))
        Me.BCalcEditMesiac = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMesiac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemRok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.ComboBoxCharakterDavky = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEnumGridLookUpEditTriedenie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItemTriedenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditGenerovatCSV = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItemGenerovatCSV = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupVykaz = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutZdravPoist = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BGridLookUpEditXnoZdravPoistovna = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSimpleButtonZoznamZP = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLabelR1_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCR1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR1_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCR1_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR1_3 = New ObneDor.Fw.Win.bLabel()
        Me.LCR1_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR1A_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCR1A = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR1A_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCR1A_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR1A_3 = New ObneDor.Fw.Win.bLabel()
        Me.LCR1A_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelSkupinaBezPostinutia_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCSkupinaBezPostihnutia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelSkupinaBezPostihnutia_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCSkupinaBezPostihnutia_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelSkupinaBezPostihnutia_3 = New ObneDor.Fw.Win.bLabel()
        Me.LCSkupinaBezPostihnutia_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR2_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCR2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR2_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCR2_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR2_3 = New ObneDor.Fw.Win.bLabel()
        Me.LCR2_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR3_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCR3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR3_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCR3_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR3_3 = New ObneDor.Fw.Win.bLabel()
        Me.LCR3_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR4_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCR4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR4_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCR4_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR4_3 = New ObneDor.Fw.Win.bLabel()
        Me.LCR4_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCGroupVypisVykazu = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LClGroupMesacnyVykaz = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LCR5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR5_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCR6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR6_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCR7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR7_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCR8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR8_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCSkupinaSPostihnutim = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelSkupinaSPostihnutim_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCR9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR9_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCR10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR10_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCR11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR11_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCR12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR12_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCR13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR13_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCR14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR14_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCR15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR15_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCR16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR16_1 = New ObneDor.Fw.Win.bLabel()
        Me.LCR5_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR5_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCR6_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR6_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCR7_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR7_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCR8_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR8_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCSkupinaSPostihnutim_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelSkupinaSPostihnutim_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCR9_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR9_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCR10_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR10_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCR11_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR11_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCR12_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR12_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCR13_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR13_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCR14_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR14_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCR15_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR15_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCR16_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR16_2 = New ObneDor.Fw.Win.bLabel()
        Me.LCSkupinaSPostihnutim_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelSkupinaSPostihnutim_3 = New ObneDor.Fw.Win.bLabel()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPocetPrihlasenych = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditVsetciZamestnanci = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPocetZamesZdr = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPocetDniZdr = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditCelkovyPrijemZdr = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditVymeriavaciZakladZdr = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPoistneZamestnavatelZdr = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPoistneZamestnanecZdr = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPoistneZdr = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPocetZamesInv = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPocetDniInv = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditCelkovyPrijemInv = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditVymeriavaciZakladInv = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPoistneZamestnavatelInv = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPoistneZamestnanecInv = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPoistneInv = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPoistneCelkom = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditDopocetMinZP = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabel7 = New ObneDor.Fw.Win.bLabel()
        Me.BLCZamok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckButtonZamok = New ObneDor.Fw.Win.bCheckButton()
        Me.LCZPVykaz = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BGridLookUpEditXnoZPVykaz = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LCR5_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR5_3 = New ObneDor.Fw.Win.bLabel()
        Me.LCR6_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR6_3 = New ObneDor.Fw.Win.bLabel()
        Me.LCR7_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR7_3 = New ObneDor.Fw.Win.bLabel()
        Me.LCR8_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR8_3 = New ObneDor.Fw.Win.bLabel()
        Me.LCR9_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR9_3 = New ObneDor.Fw.Win.bLabel()
        Me.LCR10_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR10_3 = New ObneDor.Fw.Win.bLabel()
        Me.LCR11_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR11_3 = New ObneDor.Fw.Win.bLabel()
        Me.LCR12_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR12_3 = New ObneDor.Fw.Win.bLabel()
        Me.LCR13_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR13_3 = New ObneDor.Fw.Win.bLabel()
        Me.LCR14_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR14_3 = New ObneDor.Fw.Win.bLabel()
        Me.LCR15_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR15_3 = New ObneDor.Fw.Win.bLabel()
        Me.LCR16_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelR16_3 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabel3 = New ObneDor.Fw.Win.bLabel()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabel4 = New ObneDor.Fw.Win.bLabel()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabel5 = New ObneDor.Fw.Win.bLabel()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabel6 = New ObneDor.Fw.Win.bLabel()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelDiv1 = New ObneDor.Fw.Win.bLabel()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelDiv2 = New ObneDor.Fw.Win.bLabel()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelDiv3 = New ObneDor.Fw.Win.bLabel()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelDiv4 = New ObneDor.Fw.Win.bLabel()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelDiv5 = New ObneDor.Fw.Win.bLabel()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLabelDiv6 = New ObneDor.Fw.Win.bLabel()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LClGroupDividendy = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BCheckEditStrankovanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.LCStrankovanieZostavy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.btnPrilohaVykazu = New ObneDor.Fw.Win.bSimpleButton()
        Me.lciPrilohaVykazu = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxCharakterDavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTriedenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditGenerovatCSV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemGenerovatCSV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupVykaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZdravPoist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoZdravPoistovna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR1A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR1A_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR1A_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSkupinaBezPostihnutia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSkupinaBezPostihnutia_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSkupinaBezPostihnutia_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR3_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR3_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR4_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR4_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCGroupVypisVykazu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LClGroupMesacnyVykaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSkupinaSPostihnutim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR5_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR6_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR7_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR8_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSkupinaSPostihnutim_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR9_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR10_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR11_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR12_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR13_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR14_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR15_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR16_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSkupinaSPostihnutim_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetPrihlasenych.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVsetciZamestnanci.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetZamesZdr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetDniZdr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCelkovyPrijemZdr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVymeriavaciZakladZdr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistneZamestnavatelZdr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistneZamestnanecZdr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistneZdr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetZamesInv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetDniInv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCelkovyPrijemInv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVymeriavaciZakladInv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistneZamestnavatelInv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistneZamestnanecInv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistneInv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoistneCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDopocetMinZP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCZamok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZPVykaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoZPVykaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR5_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR6_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR7_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR8_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR9_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR10_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR11_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR12_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR13_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR14_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR15_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCR16_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LClGroupDividendy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditStrankovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCStrankovanieZostavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrilohaVykazu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLabel7)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDopocetMinZP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckButtonZamok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoistneCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoistneInv)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoistneZamestnanecInv)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoistneZamestnavatelInv)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVymeriavaciZakladInv)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCelkovyPrijemInv)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetDniInv)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetZamesInv)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoistneZdr)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoistneZamestnanecZdr)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoistneZamestnavatelZdr)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVymeriavaciZakladZdr)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCelkovyPrijemZdr)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetDniZdr)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetZamesZdr)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVsetciZamestnanci)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetPrihlasenych)
        Me.BLayoutControl1.Controls.Add(Me.btnPrilohaVykazu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditStrankovanie)
        Me.BLayoutControl1.Controls.Add(Me.BLabelDiv6)
        Me.BLayoutControl1.Controls.Add(Me.BLabelDiv5)
        Me.BLayoutControl1.Controls.Add(Me.BLabelDiv4)
        Me.BLayoutControl1.Controls.Add(Me.BLabelDiv3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelDiv2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelDiv1)
        Me.BLayoutControl1.Controls.Add(Me.BLabel6)
        Me.BLayoutControl1.Controls.Add(Me.BLabel5)
        Me.BLayoutControl1.Controls.Add(Me.BLabel4)
        Me.BLayoutControl1.Controls.Add(Me.BLabel3)
        Me.BLayoutControl1.Controls.Add(Me.BLabel2)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR16_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR15_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR14_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR13_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR12_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR11_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR10_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelSkupinaSPostihnutim_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR9_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR8_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR7_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR6_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR16_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR15_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR14_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR13_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR12_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR11_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR10_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR9_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelSkupinaSPostihnutim_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR8_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR7_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR6_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelSkupinaSPostihnutim_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR9_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR10_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR11_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR12_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR13_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR14_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR15_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR8_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR16_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR7_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR6_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR5_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR5_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR5_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR4_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR4_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR4_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR3_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR3_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR3_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR2_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR2_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR2_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelSkupinaBezPostihnutia_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelSkupinaBezPostihnutia_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelSkupinaBezPostinutia_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR1A_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR1A_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR1A_1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR1_3)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR1_2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelR1_1)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoZdravPoistovna)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGenerovatCSV)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTriedenie)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxCharakterDavky)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMesiac)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZoznamZP)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoZPVykaz)
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCR9_3, Me.LCR11_3, Me.LCR10_3, Me.LCR12_3, Me.LCR13_3, Me.LCR14_3, Me.LCR15_3, Me.LCR16_3, Me.LCR1_3, Me.LCR1A_3, Me.LCR2_3, Me.LCR3_3, Me.LCR4_3, Me.LCR5_3, Me.LCR6_3, Me.LCR7_3, Me.LCR8_3})
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1315, 214, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.LayoutControlItemTriedenie, Me.LayoutControlItemMesiac, Me.LayoutControlItemRok, Me.EmptySpaceItem3, Me.LayoutControlGroupVykaz, Me.LCGroupVypisVykazu, Me.LClGroupDividendy, Me.LCStrankovanieZostavy, Me.lciPrilohaVykazu})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(627, 925)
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
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditMesiac
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(201, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(32, 13)
        '
        'LayoutControlItemMesiac
        '
        Me.LayoutControlItemMesiac.Control = Me.BCalcEditMesiac
        resources.ApplyResources(Me.LayoutControlItemMesiac, "LayoutControlItemMesiac")
        Me.LayoutControlItemMesiac.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemMesiac.Name = "LayoutControlItemMesiac"
        Me.LayoutControlItemMesiac.Size = New System.Drawing.Size(103, 30)
        Me.LayoutControlItemMesiac.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemMesiac.TextSize = New System.Drawing.Size(32, 13)
        Me.LayoutControlItemMesiac.TextToControlDistance = 5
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
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditRok
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(201, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(32, 13)
        '
        'LayoutControlItemRok
        '
        Me.LayoutControlItemRok.Control = Me.BCalcEditRok
        resources.ApplyResources(Me.LayoutControlItemRok, "LayoutControlItemRok")
        Me.LayoutControlItemRok.Location = New System.Drawing.Point(103, 0)
        Me.LayoutControlItemRok.Name = "LayoutControlItemRok"
        Me.LayoutControlItemRok.Size = New System.Drawing.Size(88, 30)
        Me.LayoutControlItemRok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemRok.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItemRok.TextToControlDistance = 5
        '
        'ComboBoxCharakterDavky
        '
        resources.ApplyResources(Me.ComboBoxCharakterDavky, "ComboBoxCharakterDavky")
        Me.ComboBoxCharakterDavky.EnterIndex = 0
        Me.ComboBoxCharakterDavky.EnterMoveNextControl = True
        Me.ComboBoxCharakterDavky.EnterStop = False
        Me.ComboBoxCharakterDavky.HodnotaAutomatickyPamatat = False
        Me.ComboBoxCharakterDavky.Name = "ComboBoxCharakterDavky"
        Me.ComboBoxCharakterDavky.NoUpAndDown = True
        Me.ComboBoxCharakterDavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxCharakterDavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxCharakterDavky.Properties.NullText = resources.GetString("ComboBoxCharakterDavky.Properties.NullText")
        Me.ComboBoxCharakterDavky.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.ComboBoxCharakterDavky
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(158, 30)
        Me.LayoutControlItem9.Name = "LayoutControlItem8"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(401, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.ComboBoxCharakterDavky
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(310, 62)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(85, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(191, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(436, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 915)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(627, 10)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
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
        Me.LayoutControlItemTriedenie.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItemTriedenie.Name = "LayoutControlItemTriedenie"
        Me.LayoutControlItemTriedenie.Size = New System.Drawing.Size(627, 30)
        Me.LayoutControlItemTriedenie.TextSize = New System.Drawing.Size(85, 13)
        '
        'BCheckEditGenerovatCSV
        '
        resources.ApplyResources(Me.BCheckEditGenerovatCSV, "BCheckEditGenerovatCSV")
        Me.BCheckEditGenerovatCSV.EnterIndex = 0
        Me.BCheckEditGenerovatCSV.EnterMoveNextControl = True
        Me.BCheckEditGenerovatCSV.EnterStop = False
        Me.BCheckEditGenerovatCSV.HodnotaAutomatickyPamatat = False
        Me.BCheckEditGenerovatCSV.Name = "BCheckEditGenerovatCSV"
        Me.BCheckEditGenerovatCSV.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
End Namespace
